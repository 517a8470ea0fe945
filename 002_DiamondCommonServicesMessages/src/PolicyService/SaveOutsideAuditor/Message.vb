' Defines the messages for saving an outside auditor: the request carries one auditor object and
' the response a success flag, each wrapped by its message contract under a fixed wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Administration

Namespace PolicyService.SaveOutsideAuditor

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' A Nothing auditor is omitted from the message and arrives as Nothing, so the receiver
		''' must check it before use.
		''' </summary>
		<DataMember(Name:="OutsideAuditor", EmitDefaultValue:=False)>
		Private m_OutsideAuditor As OutsideAuditor

#End Region

#Region " Properties "

		Public Property OutsideAuditor As OutsideAuditor
			Get
				Return m_OutsideAuditor
			End Get
			Set(value As OutsideAuditor)
				m_OutsideAuditor = value
			End Set
		End Property

#End Region

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Fields "

		''' <summary>
		''' False is omitted from the message and reads back as False, so an absent element and a
		''' failed save look the same.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

#End Region

#Region " Properties "

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

#End Region

	End Class


	<MessageContract(WrapperName:="SaveOutsideAuditor.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveOutsideAuditor.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
