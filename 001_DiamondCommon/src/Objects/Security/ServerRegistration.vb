Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Security

Namespace Objects.Security
    ''' <summary>
    ''' A registration on a machine, or a public registration
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataFieldMissing(New String() {"added_date"})>
    Public Class ServerRegistration
        Inherits InsTableObject
#Region " Properties "

        ''' <summary>
        ''' Unlike the other security objects here, this class carries no DataTable attribute. Only
        ''' DataField maps its columns.
        ''' </summary>
        <DataField("authorized_users_id")>
        <DataMember(Name:="AuthorizedUserId", EmitDefaultValue:=False)>
        Protected m_AuthorizedUserId As Integer

        <DataField("machine_name")>
        <DataMember(Name:="MachineName", EmitDefaultValue:=False)>
        Protected m_MachineName As String

        ''' <summary>
        ''' False is the default, so EmitDefaultValue False leaves it out of messages. An
        ''' unauthorized registration and one with the flag missing both read back as False.
        ''' </summary>
        <DataField("is_authorized")>
        <DataMember(Name:="IsAuthorized", EmitDefaultValue:=False)>
        Protected m_IsAuthorized As Boolean

        <DataField("serverregistration_id")>
        <DataMember(Name:="ServerRegistrationId", EmitDefaultValue:=False)>
        Protected m_ServerRegistrationId As Integer

        <DataField("serverregistrationtype_id")>
        <DataMember(Name:="ServerRegistrationTypeId", EmitDefaultValue:=False)>
        Protected m_ServerRegistrationTypeId As Integer

#End Region

#Region " Property Accessors "

        ''' <summary>
        ''' Gets or sets the authorized_users table's id.
        ''' </summary>
        Public Property AuthorizedUserId As Integer
            Get
                Return m_AuthorizedUserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_AuthorizedUserId, value, "AuthorizedUserId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the machine name.  This can also be set to a non machine name, but based on the ServerRegistrationTypeId, could be 127.0.0.1 for debute and 000.000.000.000 for public.
        ''' </summary>
        Public Property MachineName As String
            Get
                Return m_MachineName
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_MachineName, value, "MachineName", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets if the server is IsAuthorized.
        ''' </summary>
        Public Property IsAuthorized As Boolean
            Get
                Return m_IsAuthorized
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue2(m_IsAuthorized, value, "IsAuthorized", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the individual server registration.
        ''' </summary>
        Public Property ServerRegistrationId As Integer
            Get
                Return m_ServerRegistrationId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ServerRegistrationId, value, "ServerRegistrationId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the server registration type, if the debug machine, or public.
        ''' </summary>
        Public Property ServerRegistrationTypeId As Integer
            Get
                Return m_ServerRegistrationTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ServerRegistrationTypeId, value, "ServerRegistrationTypeId", True)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Dim registrationType As ServerRegistrationType = ServerRegistrationType.NA
            ' The input is always an integer's digits, so TryParse succeeds and the value is
            ' ServerRegistrationTypeId cast to the enum, defined or not. The NA start value does
            ' not survive this call.
            [Enum].TryParse(ServerRegistrationTypeId.ToString(), registrationType)
            ' The output is machine name, type description, then "Authorized" or "Unauthorized".
            Return String.Format("{0}, {1}, {2}", MachineName, registrationType.GetDescription(), If(IsAuthorized, "Authorized", "Unauthorized"))
        End Function


#End Region
    End Class

End Namespace
