' Represents one row linking a report to an authority, keyed by both ids together rather than a
' single id column. It also holds a Description and a VntKey, both tagged with an extra True on
' DataField. Setters pass through SetFieldValue. The callbacks write a blank Description as
' Nothing and keep it as String.Empty in memory.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "ReportAuthorityConfigLink", "", {"report_id", "authority_id"})>
<DataFieldMissing("pcadded_date", "added_date")>
Public Class ReportAuthorityConfigLink
  Inherits InsObject

  ''' <summary>
  ''' The key list has two columns, report_id and authority_id. These are the same columns that
  ''' Report's Authorities LinkTable names for this table.
  ''' </summary>
  <DataField("report_id"), DataMember(Name:="ReportId", EmitDefaultValue:=False)> Protected m_ReportId As Integer
  <DataField("authority_id"), DataMember(Name:="AuthorityId", EmitDefaultValue:=False)> Protected m_AuthorityId As Integer
  ''' <summary>
  ''' Description has no initializer, so it is Nothing on a new instance until it is set or a
  ''' serialization callback replaces it.
  ''' </summary>
  <DataField("vntText", True), DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
  <DataField("vntKey", True), DataMember(Name:="VntKey", EmitDefaultValue:=False)> Protected m_VntKey As Integer

  Public Property ReportId As Integer
    Get
      Return m_ReportId
    End Get
    Set(ByVal Value As Integer)
      SetFieldValue(m_ReportId, Value, "ReportId", True)
    End Set
  End Property

  Public Property AuthorityId As Integer
    Get
      Return m_AuthorityId
    End Get
    Set(ByVal Value As Integer)
      SetFieldValue(m_AuthorityId, Value, "AuthorityId", True)
    End Set
  End Property

  Public Property Description As String
    Get
      Return m_Description
    End Get
    Set(ByVal Value As String)
      SetFieldValue(m_Description, Value, "Description", True)
    End Set
  End Property

  Public Property VntKey As Integer
    Get
      Return m_VntKey
    End Get
    Set(ByVal Value As Integer)
      SetFieldValue(m_VntKey, Value, "VntKey", True)
    End Set
  End Property

  <System.Runtime.Serialization.OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
  End Sub
  <System.Runtime.Serialization.OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If m_Description Is Nothing Then m_Description = String.Empty
  End Sub

  <System.Runtime.Serialization.OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If m_Description Is Nothing Then m_Description = String.Empty
  End Sub

End Class
End Namespace
