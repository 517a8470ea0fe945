' Holds one print-library record as a flat set of typed fields. Each field carries a DataField
' column name and a DataMember name for the data-contract serializer. Getters return the backing
' field, and every write goes through the inherited SetFieldValue along with the property name.
' Three serialization callbacks work together on the four string fields. Blank strings become
' Nothing just before writing, and Nothing becomes String.Empty again after writing and after
' reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "PrintLibrary", "printlibrary_id", {"printlibrary_id"})> _
Public Class PrintLibrary
  Inherits InsObject

  ''' <summary>
  ''' With EmitDefaultValue:=False, an Integer left at 0 or a Boolean left False is dropped from the
  ''' serialized output. A reader therefore cannot tell an omitted member from an explicit zero or
  ''' False.
  ''' </summary>
  <DataField("printlibrary_id"), DataMember(Name:="PrintLibraryId", EmitDefaultValue:=False)> Protected m_PrintLibraryId As Integer
  <DataField("printfiletype_id"), DataMember(Name:="PrintFileTypeId", EmitDefaultValue:=False)> Protected m_PrintFileTypeId As Integer
  ''' <summary>
  ''' The string fields start as String.Empty, but a data-contract deserializer does not run field
  ''' initializers. That is why OnDeserializedMethod restores the same empty default.
  ''' </summary>
  <DataField("report_name"), DataMember(Name:="ReportName", EmitDefaultValue:=False)> Protected m_ReportName As String = String.Empty
  <DataField("report_path"), DataMember(Name:="ReportPath", EmitDefaultValue:=False)> Protected m_ReportPath As String = String.Empty
  <DataField("report_description"), DataMember(Name:="ReportDescription", EmitDefaultValue:=False)> Protected m_ReportDescription As String = String.Empty
  <DataField("batchprint"), DataMember(Name:="BatchPrint", EmitDefaultValue:=False)> Protected m_BatchPrint As Boolean
  <DataField("formatmain_id"), DataMember(Name:="FormatMainId", EmitDefaultValue:=False)> Protected m_FormatMainId As Integer
  <DataField("printlibrarystatus_id"), DataMember(Name:="PrintLibraryStatusId", EmitDefaultValue:=False)> Protected m_PrintLibraryStatusId As Integer
  <DataField("printer_display"), DataMember(Name:="PrinterDisplay", EmitDefaultValue:=False)> Protected m_PrinterDisplay As String = String.Empty

  Public Property PrintLibraryId As Integer
    Get
      Return m_PrintLibraryId
    End Get
    Set(ByVal value As Integer)
      ' Each setter passes the property's own name as a string to SetFieldValue instead of
      ' assigning the field, so renaming a property means changing that string as well.
      SetFieldValue(m_PrintLibraryId, value, "PrintLibraryId", True)
    End Set
  End Property

  Public Property PrintFileTypeId As Integer
    Get
      Return m_PrintFileTypeId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_PrintFileTypeId, value, "PrintFileTypeId", True)
    End Set
  End Property

  Public Property ReportName As String
    Get
      Return m_ReportName
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ReportName, value, "ReportName", True)
    End Set
  End Property

  Public Property ReportPath As String
    Get
      Return m_ReportPath
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ReportPath, value, "ReportPath", True)
    End Set
  End Property

  Public Property ReportDescription As String
    Get
      Return m_ReportDescription
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ReportDescription, value, "ReportDescription", True)
    End Set
  End Property

  Public Property BatchPrint As Boolean
    Get
      Return m_BatchPrint
    End Get
    Set(ByVal value As Boolean)
      SetFieldValue(m_BatchPrint, value, "BatchPrint", True)
    End Set
  End Property

  Public Property FormatMainId As Integer
    Get
      Return m_FormatMainId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_FormatMainId, value, "FormatMainId", True)
    End Set
  End Property

  Public Property PrintLibraryStatusId As Integer
    Get
      Return m_PrintLibraryStatusId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_PrintLibraryStatusId, value, "PrintLibraryStatusId", True)
    End Set
  End Property

  Public Property PrinterDisplay As String
    Get
      Return m_PrinterDisplay
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_PrinterDisplay, value, "PrinterDisplay", True)
    End Set
  End Property

  ''' <summary>
  ''' Runs just before the object is written. A null or whitespace-only string becomes Nothing,
  ''' which EmitDefaultValue:=False then leaves out. For example, a ReportPath of "   " is not
  ''' written at all.
  ''' </summary>
  <System.Runtime.Serialization.OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If String.IsNullOrWhiteSpace(m_ReportName) Then m_ReportName = Nothing
    If String.IsNullOrWhiteSpace(m_ReportPath) Then m_ReportPath = Nothing
    If String.IsNullOrWhiteSpace(m_ReportDescription) Then m_ReportDescription = Nothing
    If String.IsNullOrWhiteSpace(m_PrinterDisplay) Then m_PrinterDisplay = Nothing
  End Sub

  ''' <summary>
  ''' Runs after writing and puts String.Empty back. A value that was whitespace, such as "   ",
  ''' ends up as an empty string, not its original spaces, because the step above changed the live
  ''' object.
  ''' </summary>
  <System.Runtime.Serialization.OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If m_ReportName Is Nothing Then m_ReportName = String.Empty
    If m_ReportPath Is Nothing Then m_ReportPath = String.Empty
    If m_ReportDescription Is Nothing Then m_ReportDescription = String.Empty
    If m_PrinterDisplay Is Nothing Then m_PrinterDisplay = String.Empty
  End Sub

  ''' <summary>
  ''' Members skipped on output when blank arrive as Nothing after reading. This resets each one to
  ''' String.Empty to match a newly constructed object.
  ''' </summary>
  <System.Runtime.Serialization.OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If m_ReportName Is Nothing Then m_ReportName = String.Empty
    If m_ReportPath Is Nothing Then m_ReportPath = String.Empty
    If m_ReportDescription Is Nothing Then m_ReportDescription = String.Empty
    If m_PrinterDisplay Is Nothing Then m_PrinterDisplay = String.Empty
  End Sub
End Class
End Namespace
