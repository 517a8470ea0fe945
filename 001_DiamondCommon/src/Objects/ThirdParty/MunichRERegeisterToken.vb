' Maps one row of a register-token table to an object: the DataTable and DataLoader attributes
' name the table and its key column, and each field's DataField attribute names its column. The
' record holds a key, an environment type id, a password-registered flag, an access token, a user
' id, and issued and expiry dates; every setter passes True as the last SetFieldValue argument.
' The three serialization callbacks work as inverses. Before a write, a blank token becomes
' Nothing and empty dates are switched to their nothing state; after a write or a read those are
' turned back, so the in-memory object keeps empty rather than Nothing values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Namespace Objects.ThirdParty
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "MunichRERegeisterToken")> _
    <DataTable("Connection_Company", "MunichRERegisterToken", "munichreregistertoken_id", "munichreregistertoken_id")> _
    Public Class MunichRERegeisterToken
        Inherits InsTableObject

        <DataField("munichreregistertoken_id")> _
        <DataMember(Name:="MunichRERegisterTokenId", EmitDefaultValue:=False)> _
        Protected m_MunichRERegisterTokenId As IdValue = Nothing

        <DataField("thirdpartyenvironmenttype_id")> _
        <DataMember(Name:="ThirdPartyEnvironmentTypeId", EmitDefaultValue:=False)> _
        Protected m_ThirdPartyEnvironmentTypeId As Integer = Nothing

        <DataField("is_passwordregistered")> _
        <DataMember(Name:="IsPasswordRegistered", EmitDefaultValue:=False)> _
        Protected m_IsPasswordRegistered As Boolean = Nothing

        <DataField("access_token")>
        <DataMember(Name:="AccessToken", EmitDefaultValue:=False)>
        Protected m_AccessToken As String = String.Empty

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        <DataField("issued_date")>
        <DataMember(Name:="IssuedDate", EmitDefaultValue:=False)>
        Protected m_IssuedDate As InsDateTime = Nothing

        <DataField("expires_date")>
        <DataMember(Name:="ExpiresDate", EmitDefaultValue:=False)>
        Protected m_ExpiresDate As InsDateTime = Nothing

#Region " Constructor(s) "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region " Properties "

        Public Property MunichRERegisterTokenId As IdValue
            Get
                ' Reading the key on a fresh object stores a new IdValue in the field, so a later
                ' write carries that IdValue instead of leaving the member out.
                If m_MunichRERegisterTokenId Is Nothing Then m_MunichRERegisterTokenId = New IdValue
                Return Me.m_MunichRERegisterTokenId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_MunichRERegisterTokenId, value, "MunichRERegisterTokenId", True)
            End Set
        End Property

        Public Property ThirdPartyEnvironmentTypeId As Integer
            Get
                Return Me.m_ThirdPartyEnvironmentTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ThirdPartyEnvironmentTypeId, value, "ThirdPartyEnvironmentTypeId", True)
            End Set
        End Property

        Public Property IsPasswordRegistered As Boolean
            Get
                Return Me.m_IsPasswordRegistered
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsPasswordRegistered, value, "IsPasswordRegistered", True)
            End Set
        End Property

        Public Property AccessToken As String
            Get
                Return Me.m_AccessToken
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_AccessToken, value, "AccessToken", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property IssuedDate As InsDateTime
            Get
                Return Me.m_IssuedDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_IssuedDate, value, "IssuedDate", True)
            End Set
        End Property

        Public Property ExpiresDate As InsDateTime
            Get
                Return Me.m_ExpiresDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ExpiresDate, value, "ExpiresDate", True)
            End Set
        End Property

#End Region

#Region " Methods "
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)

            ' A whitespace-only token such as " " becomes Nothing here, so EmitDefaultValue:=False
            ' leaves it out of the output.
            If String.IsNullOrWhiteSpace(m_AccessToken) Then
                m_AccessToken = Nothing
            End If

            ' Empty dates are moved to their nothing state only for the write. OnSerializedMethod
            ' must undo each change made here, or callers would see altered values after a save.
            If m_IssuedDate.IsEmpty Then
                m_IssuedDate.SetToNothing()
            End If

            If m_ExpiresDate.IsEmpty Then
                m_ExpiresDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Restores the state changed by OnSerializingMethod. A token set to Nothing returns as an
        ''' empty string, so " " ends up as "" rather than its original spaces.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_AccessToken Is Nothing Then
                m_AccessToken = String.Empty
            End If

            If m_IssuedDate.IsNothing Then
                m_IssuedDate.SetToEmpty()
            End If

            If m_ExpiresDate.IsNothing Then
                m_ExpiresDate.SetToEmpty()
            End If

        End Sub

        ''' <summary>
        ''' After a read, a token absent from the input becomes an empty string and a date in its
        ''' nothing state becomes an empty date, matching what callers see after a write.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_AccessToken Is Nothing Then
                m_AccessToken = String.Empty
            End If

            If m_IssuedDate.IsNothing Then
                m_IssuedDate.SetToEmpty()
            End If

            If m_ExpiresDate.IsNothing Then
                m_ExpiresDate.SetToEmpty()
            End If

        End Sub
#End Region

    End Class

End Namespace
