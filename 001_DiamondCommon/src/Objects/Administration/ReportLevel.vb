' Represents one report level, a lookup row with an id and a Dscr text. It is built on
' InsTableObject rather than InsObject, and its DataTable names Connection_Company_Static. Its
' callbacks write a blank Dscr as Nothing and turn Nothing back into String.Empty after writing or
' reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company_Static", "ReportLevel", "", {"reportlevel_id"})>
<DataFieldMissing("added_date")> Public Class ReportLevel
  Inherits InsTableObject

  <DataField("reportlevel_id"), DataMember(Name:="ReportLevelId", EmitDefaultValue:=False)> Protected m_ReportLevelId As Integer
  ''' <summary>
  ''' Dscr has no initializer, so a new ReportLevel holds Nothing here until it is set or passes
  ''' through a serialization callback.
  ''' </summary>
  <DataField("dscr"), DataMember(Name:="Dscr", EmitDefaultValue:=False)> Protected m_Dscr As String

  Public Property ReportLevelId As Integer
    Get
      Return m_ReportLevelId
    End Get
    Set(ByVal Value As Integer)
      SetFieldValue(m_ReportLevelId, Value, "ReportLevelId", True)
    End Set
  End Property

  Public Property Dscr As String
    Get
      Return m_Dscr
    End Get
    Set(ByVal Value As String)
      SetFieldValue(m_Dscr, Value, "Dscr", True)
    End Set
  End Property

  <System.Runtime.Serialization.OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
  End Sub

  <System.Runtime.Serialization.OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If m_Dscr Is Nothing Then m_Dscr = String.Empty
  End Sub

  <System.Runtime.Serialization.OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If m_Dscr Is Nothing Then m_Dscr = String.Empty
  End Sub

End Class
End Namespace
