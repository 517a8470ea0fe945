' Maps one row of the UsersMFAToken table: a token issued to a user for a device, stored as a hash
' with an expiration date and a link to the UserMFASecret row it came from. Fields map to columns
' through DataField and to serialized names through DataMember, and setters pass each change to
' SetFieldValue2. HasExpired derives expiry by comparing ExpirationDate with the current UTC
' clock.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Security

Namespace Objects.Security
    ''' <summary>
    ''' Gets the security token for a user and secret
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "UsersMFAToken", "usersmfatoken_id", New String() {"usersmfatoken_id"})>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class UserMFAToken
        Inherits InsTableObject

#Region " Properties "

        <DataField("device_dscr")>
        <DataMember(Name:="DeviceDescription", EmitDefaultValue:=False)>
        Protected m_DeviceDescription As String

        ''' <summary>
        ''' An unset expiration stays at Date.MinValue and is omitted when serialized because
        ''' EmitDefaultValue is False; HasExpired reports such a token as expired.
        ''' </summary>
        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As Date

        <DataField("token_hash")>
        <DataMember(Name:="TokenHash", EmitDefaultValue:=False)>
        Protected m_TokenHash As String

        <DataField("users_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

        ''' <summary>
        ''' Long to match UserMFASecret.UserMFASecretId.
        ''' </summary>
        <DataField("usersmfasecret_id")>
        <DataMember(Name:="UserMFASecretId", EmitDefaultValue:=False)>
        Protected m_UserMFASecretId As Long

        ''' <summary>
        ''' Table key column, as named in the DataTable attribute above.
        ''' </summary>
        <DataField("usersmfatoken_id")>
        <DataMember(Name:="UserMFATokenId", EmitDefaultValue:=False)>
        Protected m_UserMFATokenId As Long

#End Region

#Region " Public Methods "

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' The token hash is not included, and String.Format writes the date in the current
                ' culture's format.
                Return String.Format("User: {0}, Exp Date: {1}, Device {2} (Id {3})",
                        UserId,ExpirationDate, DeviceDescription, UserMFATokenId)
            End Get
        End Property

#End Region

#Region " Property Accessors "

        Public Property DeviceDescription As String
            Get
                Return m_DeviceDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_DeviceDescription, value, "DeviceDescription", True)
            End Set
        End Property

        Public Property ExpirationDate() As Date
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets whether the token has expired or not
        ''' </summary>
        Public ReadOnly Property HasExpired As Boolean
            Get
                ' Compares against UtcNow, and Date comparison ignores Kind, so ExpirationDate
                ' must hold a UTC time; a local time would be off by the zone offset. The test is
                ' strict: an expiration equal to now is not yet expired, while one a second
                ' earlier is.
                Return ExpirationDate<Date.UtcNow
            End Get
        End Property

        ''' <summary>
        ''' The hash stored in the database of this token.
        ''' </summary>
        Public Property TokenHash As String
            Get
                Return m_TokenHash
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_TokenHash, value, "TokenHash", True)
            End Set
        End Property

        Public Property UserId As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_UserId, value, "UserId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the link back to the Secret used to create this token.
        ''' </summary>
        Public Property UserMFASecretId As Long
            Get
                Return m_UserMFASecretId
            End Get
            Set(ByVal value As Long)
                SetFieldValue2(m_UserMFASecretId, value, "UserMFASecretId", True)
            End Set
        End Property

        Public Property UserMFATokenId As Long
            Get
                Return m_UserMFATokenId
            End Get
            Set(ByVal value As Long)
                SetFieldValue2(m_UserMFATokenId, value, "UserMFATokenId", True)
            End Set
        End Property

#End Region
    End Class

End Namespace
