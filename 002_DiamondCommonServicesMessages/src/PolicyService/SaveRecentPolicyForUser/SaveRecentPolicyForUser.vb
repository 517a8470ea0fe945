Namespace PolicyService.SaveRecentPolicyForUser
	''' <summary>
	''' The whitespace clean-up hooks below cover PolicyNumber only. PolicyHolderName and DeleteOnly
	''' are serialized as they are.
	''' </summary>
	<System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits Messages.RequestDataBase
		
		<System.Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
		Private m_PolicyNumber As String
		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(ByVal value As String)
				m_PolicyNumber = value
			End Set
		End Property
		
		<System.Runtime.Serialization.DataMember(Name:="PolicyHolderName", EmitDefaultValue:=False)> _
		Private m_PolicyHolderName As String
		Public Property PolicyHolderName() As String
			Get
				' The getter stores String.Empty in the field. Once read, the field is no longer
				' Nothing, so an empty PolicyHolderName element is written where an unread one
				' would be omitted.
				If m_PolicyHolderName Is Nothing Then m_PolicyHolderName = String.Empty
				Return m_PolicyHolderName
			End Get
			Set(ByVal value As String)
				m_PolicyHolderName = value
			End Set
		End Property
		
		''' <summary>
		''' DeleteOnly is written only when True. An omitted element reads as False.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="DeleteOnly", EmitDefaultValue:=False)> _
		Private m_DeleteOnly As Boolean
		Public Property DeleteOnly() As Boolean
			Get
				Return m_DeleteOnly
			End Get
			Set(ByVal value As Boolean)
				m_DeleteOnly = value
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
			' A whitespace-only PolicyHolderName gets no such treatment and is sent unchanged.
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
		End Sub
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' After writing, a blank PolicyNumber is left as String.Empty rather than its original
			' whitespace.
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
		End Sub
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' An omitted PolicyNumber arrives as String.Empty, never as Nothing.
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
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
	<System.ServiceModel.MessageContract(WrapperName:="SaveRecentPolicyForUser.Request")> _
	Public Class Request
		Inherits Messages.RequestBase(Of RequestData)
		
		''' <summary>
		''' MyBase.New() is the same call the compiler would make implicitly.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
	<System.ServiceModel.MessageContract(WrapperName:="SaveRecentPolicyForUser.Response")> _
	Public Class Response
		Inherits Messages.ResponseBase(Of ResponseData)
		
		Public Sub New()
			MyBase.New()
		End Sub
    End Class
End Namespace
