' Defines the messages for promoting a quote to pending: the request names a policy image, a user,
' optional payment information as a Billing.ApplyCash, and an optional transfer target with
' remarks, and the response returns the resulting policy Image. TransferRemarks is sent only when
' it has visible text, and it is never left as Nothing after serialization or deserialization.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Billing = Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects

Namespace PolicyService.PromoteQuoteToPending
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Every Integer member uses EmitDefaultValue False, so 0 is omitted and reads back as 0; a
		''' TransferToUserOrQueueId of 0 therefore looks the same as one that was never set.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
		''' <summary>
		''' Billing is the import alias for Diamond.Common.Objects.Billing; a Nothing value is
		''' omitted from the payload.
		''' </summary>
		<DataMember(Name:="PaymentInformation", EmitDefaultValue:=False)> Private m_PaymentInformation As Billing.ApplyCash
		<DataMember(Name:="TransferToUserOrQueueId", EmitDefaultValue:=False)> Private m_TransferToUserOrQueueId As Integer
		<DataMember(Name:="TransferRemarks", EmitDefaultValue:=False)> Private m_TransferRemarks As String

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(ByVal value As Integer)
				m_UsersId = value
			End Set
		End Property

		Public Property PaymentInformation() As Billing.ApplyCash
			Get
				Return m_PaymentInformation
			End Get
			Set(ByVal value As Billing.ApplyCash)
				m_PaymentInformation = value
			End Set
		End Property

		Public Property TransferToUserOrQueueId() As Integer
			Get
				Return m_TransferToUserOrQueueId
			End Get
			Set(ByVal value As Integer)
				m_TransferToUserOrQueueId = value
			End Set
		End Property

		Public Property TransferRemarks() As String
			Get
				Return m_TransferRemarks
			End Get
			Set(ByVal value As String)
				m_TransferRemarks = value
			End Set
		End Property

		''' <summary>
		''' Empty or whitespace-only remarks become Nothing before writing, so they are omitted.
		''' OnSerialized then sets String.Empty back, so remarks of two spaces end up as an empty
		''' string on the sender as well, and OnDeserialized gives the receiver String.Empty when
		''' the member was absent.
		''' </summary>
		<OnSerializing()> _
				Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_TransferRemarks) Then m_TransferRemarks = Nothing
		End Sub

		<OnSerialized()> _
				Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_TransferRemarks Is Nothing Then m_TransferRemarks = String.Empty
		End Sub

		<OnDeserialized()> _
			Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_TransferRemarks Is Nothing Then m_TransferRemarks = String.Empty
		End Sub
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Image

		Public Property PolicyImage() As Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal value As Image)
				m_PolicyImage = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="PromoteQuoteToPending.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="PromoteQuoteToPending.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
