' Maps one row of the UsersMFASecret table, tying a user to a secret key for one type of
' multi-factor authentication. Each DataField attribute pairs a field with its column, and each
' DataMember names it for data contract serialization. With EmitDefaultValue False, zero, False
' and Nothing values are left out. Setters route every change through SetFieldValue2, and the
' debugger shows the text built by DebuggerDisplayValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Security

Namespace Objects.Security
    ''' <summary>
    ''' Gets the secret key for a user and type of MFA solution.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "UsersMFASecret", "usersmfasecret_id", New String() {"usersmfasecret_id"})>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class UserMFASecret
        Inherits InsTableObject
#Region " Properties "

        <DataField("secret_key")>
        <DataMember(Name:="SecretKey", EmitDefaultValue:=False)>
        Protected m_SecretKey As String

        <DataField("users_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

        ''' <summary>
        ''' Long, matching UserMFAToken.UserMFASecretId, which points tokens back to the secret they
        ''' were made from.
        ''' </summary>
        <DataField("usersmfasecret_id")>
        <DataMember(Name:="UserMFASecretId", EmitDefaultValue:=False)>
        Protected m_UserMFASecretId As Long

        <DataField("usermfasecrettype_id")>
        <DataMember(Name:="UserMFASecretTypeId", EmitDefaultValue:=False)>
        Protected m_UserMFASecretTypeId As Integer

#End Region

#Region " Public Methods "

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' Starts at the enum's zero value. Integer text always parses, so result carries
                ' the stored number even when no named member has it, and that value is passed to
                ' GetDescription.
                Dim result As UserMFASecretType
                [Enum].TryParse(UserMFASecretTypeId.ToString, result)
                ' The secret key itself is left out of the debugger text; only the user, the type
                ' and the row id appear.
                Return String.Format("User: {0}, Type: {1} (Id {2})",
                                     UserId, result.GetDescription(), UserMFASecretId)
            End Get
        End Property

#End Region

#Region " Property Accessors "

        Public Property SecretKey() As String
            Get
                Return m_SecretKey
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_SecretKey, value, "SecretKey", True)
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_UserId, value, "UserId", True)
            End Set
        End Property

        Public Property UserMFASecretId() As Long
            Get
                Return m_UserMFASecretId
            End Get
            Set(ByVal value As Long)
                SetFieldValue2(m_UserMFASecretId, value, "UserMFASecretId", True)
            End Set
        End Property

        Public Property UserMFASecretTypeId() As Integer
            Get
                Return m_UserMFASecretTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_UserMFASecretTypeId, value, "UserMFASecretTypeId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
