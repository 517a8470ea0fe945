' Records that a form category type is suppressed for an agency. It is a link row holding only an
' agency id and a FormCategoryTypeId, and both setters route through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "AgencyFormCategorySuppressionLink", "", "agency_id", "formcategorytype_id")>
<DataFieldMissing("added_date")>
Public Class AgencyFormCategorySuppressionLink
    Inherits InsTableObject

#Region " Fields "

    ''' <summary>
    ''' Unlike FormCategoryTypeId, the agency id is held as an IdValue rather than a plain Integer.
    ''' </summary>
    <DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
    <DataField("agency_id")>
    Private m_AgencyId As IdValue

    ''' <summary>
    ''' An id of 0 is the Integer default, so it is not emitted because EmitDefaultValue is False.
    ''' </summary>
    <DataMember(Name:="FormCategoryTypeId", EmitDefaultValue:=False)>
    <DataField("formcategorytype_id")>
    Private m_FormCategoryTypeId As Integer

#End Region

#Region " Properties "

    ''' <summary>
    ''' AGENCY identity.
    ''' </summary>
    Public Property AgencyId As IdValue
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As IdValue)

            Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    ''' <summary>
    ''' Identity of a FORMCATEGORYTYPE that needs to be suppressed.
    ''' </summary>
    Public Property FormCategoryTypeId As Integer
        Get
            Return m_FormCategoryTypeId
        End Get
        Set(ByVal value As Integer)

            Me.SetFieldValue(m_FormCategoryTypeId, value, "FormCategoryTypeId", True)
        End Set
    End Property

#End Region

End Class
End Namespace
