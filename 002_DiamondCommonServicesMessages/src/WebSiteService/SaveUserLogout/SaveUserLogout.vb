Imports System.ServiceModel
Imports System.Runtime.Serialization
Namespace WebSiteService.SaveUserLogout
	''' <summary>
	''' A UsersId of 0 and a ForComposer of False are not written and are read back as those same
	''' defaults, so absent and default look alike.
	''' </summary>
	<System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Private m_UsersId As Integer
		''' <summary>
		''' Get and Set UsersId
		''' </summary>
		Public Property UsersId() As Integer
			Get
				Return Me.m_UsersId
			End Get
			Set(ByVal value As Integer)
				Me.m_UsersId = value
			End Set
		End Property

		''' <summary>
		''' The serialization callbacks below read and change this field directly, bypassing the
		''' property.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="SessionId", EmitDefaultValue:=False)> _
		Private m_SessionId As String
		''' <summary>
		''' Get and Set SessionId
		''' </summary>
		Public Property SessionId() As String
			Get
				Return Me.m_SessionId
			End Get
			Set(ByVal value As String)
				Me.m_SessionId = value
			End Set
		End Property
		<System.Runtime.Serialization.DataMember(Name:="ForComposer", EmitDefaultValue:=False)> _
		Private m_ForComposer As Boolean
		''' <summary>
		''' Get and Set ForComposer
		''' </summary>
		Public Property ForComposer() As Boolean
			Get
				Return Me.m_ForComposer
			End Get
			Set(ByVal value As Boolean)
				Me.m_ForComposer = value
			End Set
		End Property
		''' <summary>
		''' Whitespace-only or empty SessionId values become Nothing so they are dropped from the
		''' message.
		''' </summary>
		<System.Runtime.Serialization.OnSerializingAttribute()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_SessionId) Then
				Me.m_SessionId = Nothing
			End If
		End Sub
		''' <summary>
		''' After writing, Nothing becomes String.Empty, so whitespace originally set on this object
		''' is not kept.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_SessionId Is Nothing Then
				Me.m_SessionId = String.Empty
			End If
		End Sub
		''' <summary>
		''' An absent SessionId element is read as String.Empty.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_SessionId Is Nothing Then
				Me.m_SessionId = String.Empty
			End If
		End Sub
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<System.Runtime.Serialization.DataContract()> _
   Public Class ResponseData
		Inherits ResponseDataBase

		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <summary>
	''' Clients match on this wrapper name, so renaming it breaks them.
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="SaveUserLogout.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	''' <remarks>Do NOT send ResponseData in the response message, but ResponseDataResult instead.
	''' This gives the service client user the ability to evaluate the response data at different levels.
	''' For example, the service client user can:
	''' 1) Check if the response <c>HasErrors</c>, log <c>Response.Error.Text</c>, and throw an optionally localized <c>ServiceClientException</c>.
	''' 2) Check if the response <c>HasWarning</c>, log <c>Response.Warning.Text</c>.
	''' 3) Check the properties of ResponseData that are specific to the operation.
	''' For examples, see GetDateTime message and the example unit tests for GetDateTime service.</remarks>
	<System.ServiceModel.MessageContract(WrapperName:="SaveUserLogout.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class
End Namespace
