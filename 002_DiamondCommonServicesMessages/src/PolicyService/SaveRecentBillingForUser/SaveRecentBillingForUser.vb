' Defines request and response messages that send a billing number, a QuickLookupTypeID and a
' policy holder name, and get back a Success flag. The serialization hooks on RequestData
' normalize BillingNumber. A blank value never travels on the wire, and the field holds
' String.Empty rather than Nothing after each serialize or deserialize pass.
Namespace PolicyService.SaveRecentBillingForUser
	<System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits Messages.RequestDataBase
		
		<System.Runtime.Serialization.DataMember(Name:="BillingNumber", EmitDefaultValue:=False)> _
		Private m_BillingNumber As String
		Public Property BillingNumber() As String
			Get
				Return m_BillingNumber
			End Get
			Set(ByVal value As String)
				m_BillingNumber = value
			End Set
		End Property
		
		<System.Runtime.Serialization.DataMember(Name:="QuickLookupTypeID", EmitDefaultValue:=False)> _
		Private m_QuickLookupTypeID As Integer
		Public Property QuickLookupTypeID() As Integer
			Get
				Return m_QuickLookupTypeID
			End Get
			Set(ByVal value As Integer)
				m_QuickLookupTypeID = value
			End Set
		End Property
		
		<System.Runtime.Serialization.DataMember(Name:="PolicyHolderName", EmitDefaultValue:=False)> _
		Private m_PolicyHolderName As String
		''' <summary>
		''' Reading this property replaces a Nothing field with String.Empty. Because the serializer
		''' reads the field rather than the property, a name that was read once before sending goes
		''' out as an empty element instead of being omitted.
		''' </summary>
		Public Property PolicyHolderName() As String
			Get
				If m_PolicyHolderName Is Nothing Then m_PolicyHolderName = String.Empty
				Return m_PolicyHolderName
			End Get
			Set(ByVal value As String)
				m_PolicyHolderName = value
			End Set
		End Property
		
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		'' We're using a feature of the new DataContractSerializer in which you  ''
		''  can define OnSerialized, OnDeserialized, and OnSerializing methods    ''
		''  on the contract class, so you can do things when an instance of      ''
		''  your contract is being serialized/deserialized (a generic way to do  ''
		''  the same things you normally do in the properties of your            ''
		''  contract). Handy for doing extra transforms to the data.             ''
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Turning empty or whitespace-only text into Nothing makes EmitDefaultValue drop the
			' member. For example, a BillingNumber of three spaces is not sent at all.
			If String.IsNullOrWhiteSpace(m_BillingNumber) Then m_BillingNumber = Nothing
		End Sub
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Runs after the write and puts String.Empty back, so callers still see a non-Nothing
			' value. The original whitespace is not restored, so "   " ends up as an empty string
			' on the sender.
			If m_BillingNumber Is Nothing Then m_BillingNumber = String.Empty
		End Sub
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' An omitted BillingNumber arrives as Nothing, so this gives the receiver
			' String.Empty, matching what the sender holds after its own write.
			If m_BillingNumber Is Nothing Then m_BillingNumber = String.Empty
		End Sub
	End Class
	<System.Runtime.Serialization.DataContract()> _
	Public Class ResponseData
		Inherits Messages.ResponseDataBase
		
		<System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class
	<System.ServiceModel.MessageContract(WrapperName:="SaveRecentBillingForUser.Request")> _
	Public Class Request
		Inherits Messages.RequestBase(Of RequestData)
		
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
	<System.ServiceModel.MessageContract(WrapperName:="SaveRecentBillingForUser.Response")> _
	Public Class Response
		Inherits Messages.ResponseBase(Of ResponseData)
		
		Public Sub New()
			MyBase.New()
		End Sub
    End Class
End Namespace
