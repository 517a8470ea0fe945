' Pairs a security group id with an authority template id as a serializable data object. The
' properties read the two integer fields and write through the inherited SetFieldValue. No
' serialization callbacks are present, because neither field is a string.
Imports System.Runtime.Serialization
Imports System.Web.Services
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace Objects.Administration
''' <summary>
''' The key array names both columns and the single-column argument is left empty, unlike
''' SecurityGroup.
''' </summary>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
 Serializable(),
 Diamond.Common.Attributes.DataTable("Connection_Company", "SecurityGroupAuthorityTemplate", "", New String() {"securitygroup_id", "authoritytemplate_id"})>
Public Class SecurityGroupAuthorityTemplate
    Inherits InsTableObject

#Region "declarations"

    ''' <summary>
    ''' An id of 0 is omitted when serialized and reads back as 0.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("securitygroup_id")>    <DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)>    Protected m_SecurityGroupId As System.Int32
    <Diamond.Common.Attributes.DataField("authoritytemplate_id")>    <DataMember(Name:="AuthorityTemplateId", EmitDefaultValue:=False)>    Protected m_AuthorityTemplateId As System.Int32

    Public Property SecurityGroupId() As System.Int32
        Get
            Return m_SecurityGroupId
        End Get
        Set(Value As System.Int32)
            SetFieldValue(m_SecurityGroupId, Value, "SecurityGroupId", True)
        End Set
    End Property

    Public Property AuthorityTemplateId() As System.Int32
        Get
            Return m_AuthorityTemplateId
        End Get
        Set(Value As System.Int32)
            SetFieldValue(m_AuthorityTemplateId, Value, "AuthorityTemplateId", True)
        End Set
    End Property

#End Region

End Class
End Namespace
