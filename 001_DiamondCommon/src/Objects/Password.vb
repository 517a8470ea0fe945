' Carries a plain password, its salt, the hash type and the resulting hash as a data-contract
' object based on InsObject rather than on a table object. Setters go through the inherited
' SetFieldValue. Three serialization hooks make blank strings Nothing before writing, so they are
' omitted from the output, then restore String.Empty after writing and after reading.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Security

Namespace Objects
	''' <summary>
	''' KnownType registers the PasswordHashType enum with the data-contract serializer for the
	''' HashTypeId member.
	''' </summary>
	<Serializable()> <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<KnownType(GetType(Diamond.Common.Enums.Security.PasswordHashType))>
	Public Class Password

		Inherits InsObject

#Region " Constructors "
#Region " Constructor - Public "
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New()
			MyBase.New()
		End Sub
#End Region
#End Region

#Region " Properties "

		''' <summary>
		''' These members carry no DataField attribute, only DataMember names for the wire format.
		''' </summary>
		<DataMember(Name:="Password", EmitDefaultValue:=False)>
		Protected m_Password As String
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' 	 Password value	 
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Property Password() As String
			Get
				Return m_Password
			End Get
			Set(value As String)
				SetFieldValue(m_Password, value, "Password")
			End Set
		End Property

		<DataMember(Name:="Salt", EmitDefaultValue:=False)>
		Protected m_Salt As String
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' 	 Salt (unique random data) combined with password to make hash	 
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Property Salt() As String
			Get
				Return m_Salt
			End Get
			Set(value As String)
				SetFieldValue(m_Salt, value, "Salt")
			End Set
		End Property

		''' <summary>
		''' The hooks below never touch HashTypeId. An enum whose value is 0 is omitted because of
		''' EmitDefaultValue False, and it reads back as 0.
		''' </summary>
		<DataMember(Name:="HashTypeId", EmitDefaultValue:=False)>
		Protected m_HashTypeId As PasswordHashType
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' 	 Type of one-way hash used to combine password with salt	 
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Property HashTypeId() As PasswordHashType
			Get
				Return m_HashTypeId
			End Get
			Set(value As PasswordHashType)
				SetFieldValue(m_HashTypeId, value, "HashTypeId")
			End Set
		End Property

		<DataMember(Name:="HashedPassword", EmitDefaultValue:=False)>
		Protected m_HashedPassword As String
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' 	 One-way hash of password data and salt	 
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Property HashedPassword() As String
			Get
				Return Me.m_HashedPassword
			End Get
			Set(value As String)
				SetFieldValue(m_HashedPassword, value, "HashedPassword")
			End Set
		End Property
#End Region
#Region " Serialization "
		''' <summary>
		''' Password, Salt and HashedPassword are handled alike here: a value that is Nothing, empty
		''' or whitespace, such as " ", is set to Nothing and not written.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			'If SetToNothing() then property values are set to nothing and then serialized
			If String.IsNullOrWhiteSpace(Me.m_Password) Then
				Me.m_Password = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_Salt) Then
				Me.m_Salt = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_HashedPassword) Then
				Me.m_HashedPassword = Nothing
			End If
		End Sub

		''' <summary>
		''' The same three fields are returned to String.Empty, so code that runs after
		''' serialization never sees Nothing, though a whitespace value has become "".
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			'Reset to empty
			If Me.m_Password Is Nothing Then
				Me.m_Password = String.Empty
			End If
			If Me.m_Salt Is Nothing Then
				Me.m_Salt = String.Empty
			End If
			If Me.m_HashedPassword Is Nothing Then
				Me.m_HashedPassword = String.Empty
			End If
		End Sub

		''' <summary>
		''' Fields left out of the input arrive as Nothing because deserialization skips the
		''' constructor. This sets them to String.Empty.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			'Deserialized value has to be empty
			If Me.m_Password Is Nothing Then
				Me.m_Password = String.Empty
			End If
			If Me.m_Salt Is Nothing Then
				Me.m_Salt = String.Empty
			End If
			If Me.m_HashedPassword Is Nothing Then
				Me.m_HashedPassword = String.Empty
			End If
		End Sub
#End Region

	End Class

End Namespace
