' Maps the per-user app information row for multi-factor authentication, which holds only the user
' id and a verification date. Like UsersMFASettings it lists users_id as its key, and its setters
' go through SetFieldValue2.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Security
    ''' <summary>
    ''' Gets users mfa settings for app info
    ''' </summary>
    <Serializable()>
    <CLSCompliant(True)>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "UsersMFASettingsAppInfo", "", New String() {"users_id"})>
    <DataFieldMissing(New String() {"added_date"})>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class UsersMFASettingsAppInfo
        Inherits InsTableObject

#Region " Properties "

        <DataField("users_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

        ''' <summary>
        ''' Stays Date.MinValue until set, and that default is omitted from serialized output
        ''' because EmitDefaultValue is False.
        ''' </summary>
        <DataField("verified_date")>
        <DataMember(Name:="VerifiedDate", EmitDefaultValue:=False)>
        Protected m_VerifiedDate As Date

#End Region

#Region " Public Methods "

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' The Id shown in parentheses is the UserId.
                Return String.Format("Verified Date {0} (Id {1})",
                                     VerifiedDate, UserId)
            End Get
        End Property

#End Region

#Region " Property Accessors "

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_UserId, value, "UserId", True)
            End Set
        End Property

        Public Property VerifiedDate() As Date
            Get
                Return m_VerifiedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_VerifiedDate, value, "VerifiedDate", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
