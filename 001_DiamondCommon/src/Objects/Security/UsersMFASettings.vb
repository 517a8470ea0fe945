' Maps a user's multi-factor authentication settings: whether it is enabled and how security codes
' are delivered. The DataTable attribute lists users_id as its key, where the secret and token
' classes list their own id columns. Every setter passes through SetFieldValue2.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Security

Namespace Objects.Security
    ''' <summary>
    ''' Gets a user's mfa settings
    ''' </summary>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "UsersMFASettings", "", New String() {"users_id"})>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class UsersMFASettings
        Inherits InsTableObject

#Region " Properties "

        ''' <summary>
        ''' With EmitDefaultValue False, a disabled setting is left out of serialized output, and a
        ''' reader gets the same False by default.
        ''' </summary>
        <DataField("enabled")>
        <DataMember(Name:="Enabled", EmitDefaultValue:=False)>
        Protected m_Enabled As Boolean

        <DataField("usermfasecuritycodedeliverytype_id")>
        <DataMember(Name:="SecurityCodeDeliveryTypeId", EmitDefaultValue:=False)>
        Protected m_SecurityCodeDeliveryTypeId As Integer

        <DataField("users_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

#End Region

#Region " Public Methods "

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                Dim result As UserMFASecurityCodeDeliveryType
                ' Integer text always parses, so result carries the stored number even when no
                ' named delivery type has it.
                [Enum].TryParse(SecurityCodeDeliveryTypeId.ToString, result)
                ' The id in parentheses is the UserId, because the class has no separate row id
                ' field.
                Return String.Format("Enabled: {0}, Security Code Delivery Type: {1} (Id {2})",
                                     Enabled, result.GetDescription(), UserId)
            End Get
        End Property

#End Region

#Region " Property Accessors "

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue2(m_Enabled, value, "Enabled", True)
            End Set
        End Property

        Public Property SecurityCodeDeliveryTypeId() As Integer
            Get
                Return m_SecurityCodeDeliveryTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_SecurityCodeDeliveryTypeId, value, "SecurityCodeDeliveryTypeId", True)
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

#End Region

    End Class

End Namespace
