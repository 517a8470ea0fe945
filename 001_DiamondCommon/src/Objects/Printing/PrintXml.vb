' Holds one record of the PrintXML table in the Connection_Company store as a serializable data
' contract. Each field carries a DataField column mapping for the data layer and a DataMember name
' for serialization, and each property setter hands its field to the inherited SetFieldValue. The
' three serialization callbacks work as a set around the version string and the two InsDateTime
' fields. Before writing, blank values are switched to their nothing form; after writing or after
' reading, they are switched back to the empty form the rest of the code sees.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
''' <summary>
''' The DataTable attribute names the store, the table and printxml_id as the key column, and
''' DataFieldMissing names detailstatuscode_id, which is not among the fields declared here.
''' </summary>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "PrintXML", "printxml_id", "printxml_id")> _
<DataFieldMissing("detailstatuscode_id")> _
Public Class PrintXml
    Inherits InsPolicyDetailTableObject

    Public Sub New()

    End Sub

#Region "Fields"
    ''' <summary>
    ''' Every DataMember uses EmitDefaultValue:=False, so a field holding its type's default is not
    ''' serialized. An Integer of 0, a Boolean of False or a reference of Nothing is not written,
    ''' and a reader that finds the member absent keeps the default.
    ''' </summary>
    <DataField("printxml_id")> _
    <DataMember(Name:="PrintXmlId", EmitDefaultValue:=False)> _
    Protected m_PrintXmlId As IdValue

    <DataField("batchstatus_id")> _
    <DataMember(Name:="BatchStatus", EmitDefaultValue:=False)> _
    Protected m_BatchStatus As Integer

    <DataField("realtimestatus_id")> _
    <DataMember(Name:="RealTimeStatus", EmitDefaultValue:=False)> _
    Protected m_RealTimeStatus As Integer

    <DataField("interfacexslmaps_id")> _
    <DataMember(Name:="InterfaceXslMapId", EmitDefaultValue:=False)> _
    Protected m_InterfaceXslMapId As Integer

    <DataField("realtime_first_export_date")> _
    <DataMember(Name:="RealTimeFirstExportDate", EmitDefaultValue:=False)> _
    Protected m_RealTimeFirstExportDate As InsDateTime

    <DataField("batch_first_export_date")> _
    <DataMember(Name:="BatchFirstExportDate", EmitDefaultValue:=False)> _
    Protected m_BatchFirstExportDate As InsDateTime

    ''' <summary>
    ''' The print content as stored in the table, held as raw bytes; nothing in this class
    ''' compresses or expands it.
    ''' </summary>
    <DataField("compressed_printxml")> _
    <DataMember(Name:="CompressedPrintXml", EmitDefaultValue:=False)> _
    Protected m_CompressedPrintXml As Byte()

    <DataField("billingaccount_id")> _
    <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
    Protected m_BillingAccountId As Integer

    <DataField("printreason_id")> _
    <DataMember(Name:="PrintReasonId", EmitDefaultValue:=False)> _
    Protected m_PrintReasonId As Integer

    <DataField("diamond_version")> _
    <DataMember(Name:="DiamondVersion", EmitDefaultValue:=False)> _
    Protected m_DiamondVersion As String

    <DataField("printxmlpackage_num", True)> _
    <DataMember(Name:="PrintXmlPackageNum", EmitDefaultValue:=False)> _
    Protected m_PrintXmlPackageNum As Integer

    ''' <summary>
    ''' An unset Date holds the Date default, so with EmitDefaultValue:=False it is left out of the
    ''' serialized form rather than written as that value.
    ''' </summary>
    <DataField("exportstatus_date", True)> _
    <DataMember(Name:="ExportStatusDate", EmitDefaultValue:=False)> _
    Protected m_ExportStatusDate As Date

    <DataField("print_guid", True)> _
    <DataMember(Name:="PrintGUID", EmitDefaultValue:=False)> _
    Protected m_PrintGUID As String

    <DataField("archived", True)> _
    <DataMember(Name:="Archived", EmitDefaultValue:=False)> _
    Protected m_Archived As Boolean

    <DataField("use_azure_blob_storage", True)> _
    <DataMember(Name:="UseAzureBlobStorage", EmitDefaultValue:=False)> _
    Protected m_UseAzureBlobStorage As Boolean

#End Region

#Region "Properties"
    ''' <summary>
    ''' Created lazily, so this getter never returns Nothing, even for a new object or one read
    ''' without PrintXmlId. The field itself may still be Nothing, so code that reads m_PrintXmlId
    ''' directly must not assume otherwise.
    ''' </summary>
    Public Property PrintXmlId() As IdValue
        Get
            If m_PrintXmlId Is Nothing Then
                m_PrintXmlId = New IdValue
            End If
            Return m_PrintXmlId
        End Get
        Set(ByVal value As IdValue)
            ' Setters pass the field and the property name to the inherited SetFieldValue instead
            ' of assigning directly. A new property should follow the same pattern with its own
            ' name string.
            SetFieldValue(m_PrintXmlId, value, "PrintXmlId")
        End Set
    End Property

    Public Property BatchStatus() As Integer
        Get
            Return m_BatchStatus
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BatchStatus, value, "BatchStatus")
        End Set
    End Property

    Public Property RealTimeStatus() As Integer
        Get
            Return m_RealTimeStatus
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_RealTimeStatus, value, "RealTimeStatus")
        End Set
    End Property

    Public Property InterfaceXslMapId() As Integer
        Get
            Return m_InterfaceXslMapId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_InterfaceXslMapId, value, "InterfaceXslMapId")
        End Set
    End Property

    Public Property RealTimeFirstExportDate() As InsDateTime
        Get
            Return m_RealTimeFirstExportDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_RealTimeFirstExportDate, value, "RealTimeFirstExportDate")
        End Set
    End Property

    Public Property BatchFirstExportDate() As InsDateTime
        Get
            Return m_BatchFirstExportDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_BatchFirstExportDate, value, "BatchFirstExportDate")
        End Set
    End Property

    Public Property CompressedPrintXml() As Byte()
        Get
            Return m_CompressedPrintXml
        End Get
        Set(ByVal value As Byte())
            SetFieldValue(m_CompressedPrintXml, value, "CompressedPrintXml")
        End Set
    End Property

    Public Property BillingAccountId() As Integer
        Get
            Return m_BillingAccountId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BillingAccountId, value, "BillingAccountId")
        End Set
    End Property

    Public Property PrintReasonId() As Integer
        Get
            Return m_PrintReasonId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PrintReasonId, value, "PrintReasonId")
        End Set
    End Property

    Public Property DiamondVersion() As String
        Get
            Return m_DiamondVersion
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DiamondVersion, value, "DiamondVersion")
        End Set
    End Property

    Public Property PrintXmlPackageNum() As Integer
        Get
            Return m_PrintXmlPackageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PrintXmlPackageNum, value, "PrintXmlPackageNum")
        End Set
    End Property

    Public Property ExportStatusDate() As Date
        Get
            Return m_ExportStatusDate
        End Get
        Set(ByVal value As Date)
            SetFieldValue(m_ExportStatusDate, value, "ExportStatusDate")
        End Set
    End Property

    Public Property PrintGUID() As String
        Get
            Return m_PrintGUID
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PrintGUID, value, "PrintGUID")
        End Set
    End Property

    Public Property Archived() As Boolean
        Get
            Return m_Archived
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Archived, value, "Archived")
        End Set
    End Property
    Public Property UseAzureBlobStorage() As Boolean
        Get
            Return m_UseAzureBlobStorage
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_UseAzureBlobStorage, value, "UseAzureBlobStorage")
        End Set
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Runs just before the object is written and is paired with OnSerializedMethod, which undoes
    ''' each change made here once writing ends.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' A version of "" or "  " becomes Nothing so EmitDefaultValue:=False drops it. Afterward
        ' it comes back as String.Empty, so whitespace-only text is not kept.
        If String.IsNullOrWhiteSpace(m_DiamondVersion) Then
            m_DiamondVersion = Nothing
        End If
        ' Empty dates are put into their nothing state for the write, and OnSerializedMethod
        ' checks IsNothing to restore them.
        If m_RealTimeFirstExportDate.IsEmpty Then
            m_RealTimeFirstExportDate.SetToNothing()
        End If
        If m_BatchFirstExportDate.IsEmpty Then
            m_BatchFirstExportDate.SetToNothing()
        End If
    End Sub

    ''' <summary>
    ''' Runs after writing and restores the empty forms, so callers see the same values as before
    ''' serialization.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_DiamondVersion Is Nothing Then
            m_DiamondVersion = String.Empty
        End If
        If m_RealTimeFirstExportDate.IsNothing Then
            m_RealTimeFirstExportDate.SetToEmpty()
        End If
        If m_BatchFirstExportDate.IsNothing Then
            m_BatchFirstExportDate.SetToEmpty()
        End If
    End Sub
    ''' <summary>
    ''' A member omitted during writing arrives as Nothing when read back. For example, a record
    ''' written with a blank version has no DiamondVersion member, so this sets String.Empty,
    ''' matching what OnSerializedMethod leaves on the sender.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_DiamondVersion Is Nothing Then
            m_DiamondVersion = String.Empty
        End If
        If m_RealTimeFirstExportDate.IsNothing Then
            m_RealTimeFirstExportDate.SetToEmpty()
        End If
        If m_BatchFirstExportDate.IsNothing Then
            m_BatchFirstExportDate.SetToEmpty()
        End If
    End Sub

#End Region
End Class
End Namespace
