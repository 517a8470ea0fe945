' Defines the SaveProcessingSteps messages. The request carries a whole CheckProcessJob object,
' and the response returns a check process job id.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Checks

Namespace CheckService.SaveProcessingSteps

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Sent as one object; if it was never set it is Nothing and is left out of the message.
		''' </summary>
		<DataMember(Name:="CheckProcessJob", EmitDefaultValue:=False)>
		Private m_CheckProcessJob As CheckProcessJob

		Public Property CheckProcessJob As CheckProcessJob
			Get
				Return Me.m_CheckProcessJob
			End Get
			Set(value As CheckProcessJob)
				Me.m_CheckProcessJob = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' An id of 0 is not written and reads back as 0 on the receiver.
		''' </summary>
		<DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
		Private m_CheckProcessJobId As Integer

		Public Property CheckProcessJobId As Integer
			Get
				Return Me.m_CheckProcessJobId
			End Get
			Set(value As Integer)
				Me.m_CheckProcessJobId = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="SaveProcessingSteps.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveProcessingSteps.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
