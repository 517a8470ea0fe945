' Defines the SaveCSL messages. The request carries three integer ids, for the check process job,
' the check type and the CompanyStateLob, and the response reports success. Request and Response
' wrap these through the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace CheckService.SaveCSL

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Each id of 0 is omitted on the wire and reads back as 0, so the receiver cannot tell an
		''' explicit 0 from an absent id.
		''' </summary>
		<DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
		Private m_CheckProcessJobId As Integer

		<DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)>
		Private m_CheckTypeId As Integer

		<DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
		Private m_CompanyStateLobId As Integer

		Public Property CheckProcessJobId As Integer
			Get
				Return Me.m_CheckProcessJobId
			End Get
			Set(value As Integer)
				Me.m_CheckProcessJobId = value
			End Set
		End Property

		Public Property CheckTypeId As Integer
			Get
				Return Me.m_CheckTypeId
			End Get
			Set(value As Integer)
				Me.m_CheckTypeId = value
			End Set
		End Property

		Public Property CompanyStateLobId As Integer
			Get
				Return Me.m_CompanyStateLobId
			End Get
			Set(value As Integer)
				Me.m_CompanyStateLobId = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False result is not written; a response lacking the member deserializes as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="SaveCSL.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveCSL.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
