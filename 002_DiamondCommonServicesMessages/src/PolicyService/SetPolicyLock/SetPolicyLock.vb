' Defines the request and response messages for the SetPolicyLock operation. The request
' identifies a policy by PolicyId and carries a Boolean Value, a Reason text and an
' automatic-transaction flag; the response returns a Boolean Result. RequestData's serialization
' callbacks keep Reason off the wire when it is blank. They also make sure Reason is String.Empty
' rather than Nothing after the object is written or read.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.SetPolicyLock

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region "Private Data"

		<DataMember(Name:="AutomaticTransaction", EmitDefaultValue:=False)>
		Private m_AutomaticTransaction As Boolean

		''' <summary>
		''' A PolicyId of 0 is not written and reads back as 0.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="Reason", EmitDefaultValue:=False)>
		Private m_Reason As String

		''' <summary>
		''' A False Value is not written; the receiver reads False both for that case and for an
		''' omitted element.
		''' </summary>
		<DataMember(Name:="Value", EmitDefaultValue:=False)>
		Private m_Value As Boolean

		#End Region

		#Region "Public Properties"

		Public Property AutomaticTransaction() As Boolean
			Get
				Return m_AutomaticTransaction
			End Get
			Set(ByVal value As Boolean)
				m_AutomaticTransaction = value
			End Set
		End Property

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property Reason() As String
			Get
				Return m_Reason
			End Get
			Set(ByVal value As String)
				m_Reason = value
			End Set
		End Property

		Public Property Value() As Boolean
			Get
				Return m_Value
			End Get
			Set(ByVal value As Boolean)
				m_Value = value
			End Set
		End Property

		#End Region

		#Region "Serialization Methods"
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Blank or whitespace-only reasons become Nothing, so EmitDefaultValue drops them. For
			' example, "  " is sent as no element at all, while "Audit" is sent unchanged.
			If String.IsNullOrWhiteSpace(Me.m_Reason) Then
				Me.m_Reason = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Runs on the sender after writing. A reason that was blank therefore ends up as
			' String.Empty on the sender's object, neither its original text nor Nothing.
			If Me.m_Reason Is Nothing Then
				Me.m_Reason = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' On the receiving side a missing Reason becomes String.Empty, so a deserialized
			' request never exposes Nothing for it.
			If Me.m_Reason Is Nothing Then
				Me.m_Reason = String.Empty
			End If
		End Sub
		#End Region

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region "Private Data"

		''' <summary>
		''' Result is written only when True; a reader sees False both for a False result and for a
		''' missing element.
		''' </summary>
		<DataMember(Name:="Result", EmitDefaultValue:=False)>
		Private m_Result As Boolean

		#End Region

		#Region "Properties"

		Public Property Result() As Boolean
			Get
				Return m_Result
			End Get
			Set(ByVal value As Boolean)
				m_Result = value
			End Set
		End Property
		#End Region

	End Class


	<MessageContract(WrapperName:="SetPolicyLock.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="SetPolicyLock.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
