' Maps one row of a link table that pairs a policy print distribution id with a form version id,
' the two together forming the key, plus a status code id. There are no strings and no serializer
' callbacks, and each setter goes through SetFieldValue with propertySetsIsChanged:=True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company", "PolicyPrintDistributionFormVersionLink", "", New String() {"policyprintdistribution_id", "formversion_id"})>
  Public Class PolicyPrintDistributionFormVersionLink
    Inherits InsTableObject

#Region " Class Implementation "

    ''' <summary>
    ''' A zero in either key field is dropped from the serialized form because EmitDefaultValue is
    ''' False.
    ''' </summary>
    <DataField("policyprintdistribution_id")>
    <DataMember(Name:="PolicyPrintDistributionId", EmitDefaultValue:=False)>
    Protected m_PolicyPrintDistributionId As Int32

    <DataField("formversion_id")>
    <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
    Protected m_FormVersionId As Int32

    ''' <summary>
    ''' The wire name is DetailedStatusCodeId, not the DetailStatusCodeId used by AgencyForm and
    ''' AgencyFormAdditionalInformation, so serialized data for this class must use this spelling.
    ''' </summary>
    <DataField("detailstatuscode_id")>
    <DataMember(Name:="DetailedStatusCodeId", EmitDefaultValue:=False)>
    Protected m_DetailStatusCodeId As Int32

#End Region

#Region " Object Model "

    Public Property PolicyPrintDistributionId() As Int32
      Get
        Return m_PolicyPrintDistributionId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_PolicyPrintDistributionId, value, "PolicyPrintDistributionId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property FormVersionId() As Int32
      Get
        Return m_FormVersionId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_FormVersionId, value, "FormVersionId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property DetailStatusCodeId() As Int32
      Get
        Return m_DetailStatusCodeId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_DetailStatusCodeId, value, "DetailStatusCodeId", propertySetsIsChanged:=True)
      End Set
    End Property

#End Region

  End Class
End Namespace
