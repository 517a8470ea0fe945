' Serializable security user that extends the base User class with a flag, a primary customer id
' and a typed ComposerRole list. The two scalar values sit in protected fields tagged with
' DataField column names and are written through SetFieldValue under their property names. Roles
' is a data member only and is created on first read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Extensions

Namespace Composer.Objects
''' <summary>
''' Security module user
''' </summary>
<Serializable()> _
<DataContract(Name:="ComposerUser")> _
<DataTable("connection_composer", "ComposerUsers", "", "composerusers_id")> _
<KnownType(GetType(Diamond.Common.Objects.UserType))> _
Public Class ComposerUser
    Inherits Diamond.Common.Objects.User


#Region "Fields"

    ''' <summary>
    ''' With EmitDefaultValue False on all three members, False, 0 and Nothing are left out of
    ''' serialized output.
    ''' </summary>
    <DataMember(Name:="IsRalrolorUser", EmitDefaultValue:=False), DataField("is_ralrolor_user")> _
    Protected m_IsRalrolorUser As Boolean

    <DataMember(Name:="PrimaryCustomerId", EmitDefaultValue:=False), DataField("primary_customer_id")> _
    Protected m_PrimaryCustomerId As Short

    <DataMember(Name:="Roles", EmitDefaultValue:=False)> _
    Protected m_Roles As InsCollection(Of ComposerRole)

#End Region

#Region "Properties"

    Public Property IsRalrolorUser() As Boolean
        Get
            Return m_IsRalrolorUser
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_IsRalrolorUser, Value, "IsRalrolorUser")
        End Set
    End Property

    Public Property PrimaryCustomerId() As Short
        Get
            Return m_PrimaryCustomerId
        End Get
        Set(ByVal Value As Short)
            SetFieldValue(Of Short)(m_PrimaryCustomerId, Value, "PrimaryCustomerId")
        End Set
    End Property

    ''' <summary>
    ''' Shadows hides the base Roles, so code holding a User reference gets the base member. The
    ''' getter never returns Nothing, even after the setter stores Nothing.
    ''' </summary>
    Public Shadows Property Roles() As InsCollection(Of ComposerRole)
        Get
            If (m_Roles Is Nothing) Then m_Roles = New InsCollection(Of ComposerRole)
            Return m_Roles
        End Get
        Set(ByVal Value As InsCollection(Of ComposerRole))
            m_Roles = Value
        End Set
    End Property
#End Region


End Class
End Namespace
