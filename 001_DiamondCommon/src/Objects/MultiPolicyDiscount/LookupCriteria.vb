' Serializable holder for three integer ids, a version, a user and a policy, used for the
' multi-policy discount lookup. It inherits InsObject rather than InsTableObject and has no
' DataField or DataTable attributes, so only data contract names are declared. Each setter goes
' through SetFieldValue.
Imports System.Runtime.Serialization

Namespace Objects.MultiPolicyDiscount
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class LookupCriteria
    Inherits InsObject

    ''' <summary>
    ''' 0 is the default and is omitted from serialized output, so a receiver cannot tell an unset
    ''' id from an id of 0.
    ''' </summary>
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property VersionId() As Integer
        Get
            Return m_VersionId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_VersionId, value, "VersionId", True)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_UsersId, value, "UsersId", True)
        End Set
    End Property

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyId, value, "PolicyId", True)
        End Set
    End Property

End Class
End Namespace
