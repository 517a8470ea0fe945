' Defines the request and response messages that fetch the automatic refund check payees of one
' client. The caller sets ClientId on RequestData, which travels inside Request. The service
' answers with ResponseData inside Response, holding a success flag and a collection of payees.
' The KnownType entry lets the serializer read CheckAutoRefundPayee items in that collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetAutomaticRefundCheckPayeeInfo

	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
		Private m_ClientId As Integer

		Public Sub New()
		End Sub

		Public Property ClientId() As Integer
			Get
				Return m_ClientId
			End Get
			Set(ByVal value As Integer)
				m_ClientId = value
			End Set
		End Property

	End Class

	<DataContract()> <KnownType(GetType(CheckAutoRefundPayee))> _
  Public Class ResponseData

		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		<DataMember(Name:="CheckAutoRefundPayees", EmitDefaultValue:=False)> _
		Private m_CheckAutoRefundPayees As New InsCollection(Of CheckAutoRefundPayee)

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' There is no setter, so callers add payees to the collection the object creates and never
		''' replace it.
		''' </summary>
		Public ReadOnly Property CheckAutoRefundPayees() As InsCollection(Of CheckAutoRefundPayee)
			Get
				Return m_CheckAutoRefundPayees
			End Get
		End Property

	End Class

	<MessageContract(WrapperName:="GetAutomaticRefundCheckPayeeInfo.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="GetAutomaticRefundCheckPayeeInfo.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
