' Holds the per-account settings for importing and exporting violation files: directories, file
' names, the export buffer size, the import format, whether an archive copy is kept, and the user
' or queue ids used for diary items. It is stored in its own table keyed only by the account id
' and exchanged as a data contract. Create gives a new instance its starting values. The three
' serialization callbacks blank the four path and file name strings to Nothing before writing,
' then restore String.Empty after writing and after reading. The integer and Boolean settings are
' not touched by the callbacks.
#Region " Class Imports "

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports System.ComponentModel

#End Region ' Class Imports

Namespace Objects.ThirdParty.EARS
#Region " Class Attributes "

    ''' <summary>
    ''' The key list names only earsaccount_id, so the account id alone identifies a configuration
    ''' row.
    ''' </summary>
    <Serializable(), _
    DataContract(Name:="EARSAccountConfig", Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "EARSAccountConfig", "", New String() {"earsaccount_id"}), _
    DataFieldMissing("added_date")> _
    Public Class AccountConfiguration
        Inherits InsTableObject

#End Region ' Class Attributes

#Region " Class Member Declarations "

        ''' <summary>
        ''' With EmitDefaultValue set to False, a False value is left out when serializing and comes
        ''' back as False on reading.
        ''' </summary>
        <DataField("create_archive_copy"), DataMember(Name:="CreateArchiveCopy", EmitDefaultValue:=False)> _
        Protected m_CreateArchiveCopy As Boolean
        ''' <summary>
        ''' Like the other integer fields here, zero is omitted when serializing and read back as
        ''' zero.
        ''' </summary>
        <DataField("general_user_or_queue_id"), DataMember(Name:="GeneralUserOrQueueId", EmitDefaultValue:=False)> _
        Protected m_GeneralUserOrQueueId As Integer
        <DataField("earsaccount_id"), DataMember(Name:="EARSAccountId", EmitDefaultValue:=False)> _
        Protected m_EARSAccountId As Integer
        ''' <summary>
        ''' The four string fields have no initializer, so a new instance holds Nothing in them
        ''' until a setter, Create or a serialization callback assigns a value.
        ''' </summary>
        <DataField("export_directory"), DataMember(Name:="ExportDirectory", EmitDefaultValue:=False)> _
        Protected m_ExportDirectory As String
        <DataField("export_record_buffer_size"), DataMember(Name:="ExportRecordBufferSize", EmitDefaultValue:=False)> _
        Protected m_ExportRecordBufferSize As Integer
        <DataField("import_directory"), DataMember(Name:="ImportDirectory", EmitDefaultValue:=False)> _
        Protected m_ImportDirectory As String
        <DataField("import_file_name"), DataMember(Name:="ImportFileName", EmitDefaultValue:=False)> _
        Protected m_ImportFileName As String
        <DataField("earsimportformattype_id"), DataMember(Name:="ImportFormatTypeId", EmitDefaultValue:=False)> _
        Protected m_ImportFormatTypeId As Integer
        <DataField("rejected_file_name"), DataMember(Name:="RejectedFileName", EmitDefaultValue:=False)> _
        Protected m_RejectedFileName As String
        <DataField("rejected_file_user_or_queue_id"), DataMember(Name:="RejectedFileUserOrQueueId", EmitDefaultValue:=False)> _
        Protected m_RejectedFileUserOrQueueId As Integer

#End Region ' Class Member Declarations

#Region " Class Property Declarations "

        <Description("Determines if a copy of the file (both export and import) will be stored in the BLOB table in the database.")> _
        Public Property CreateArchiveCopy() As Boolean
            Get
                Return m_CreateArchiveCopy
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_CreateArchiveCopy, value, "CreateArchiveCopy", True)
            End Set
        End Property

        <Description("The user or workflow queue that will be used for assigning diary items that indicate problems with the configuration.")> _
        Public Property GeneralUserOrQueueId() As Integer
            Get
                Return m_GeneralUserOrQueueId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_GeneralUserOrQueueId, value, "GeneralUserOrQueueId", True)
            End Set
        End Property

        ''' <summary>The sender account ID (ID column on the SenderAccount table).</summary>
        Public Property EARSAccountId() As Integer
            Get
                ' Uses the same earsaccount_id column as Account, so this value is what ties the
                ' configuration row to its account.
                Return m_EARSAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_EARSAccountId, value, "EARSAccountId", True)
            End Set
        End Property

        ''' <summary>A file system directory where EARS13 data is stored.</summary>
        <Description("The file system directory where the export file will be created.")> _
        Public Property ExportDirectory() As String
            Get
                Return m_ExportDirectory
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExportDirectory, value, "ExportDirectory", True)
            End Set
        End Property

        <Description("The number of export records to hold in the buffer before writing them to disk.")> _
        Public Property ExportRecordBufferSize() As Integer
            Get
                Return m_ExportRecordBufferSize
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ExportRecordBufferSize, value, "ExportRecordBufferSize", True)
            End Set
        End Property

        ''' <summary>The import file path.</summary>
        <Description("The file system directory where the import file(s) will be located.")> _
        Public Property ImportDirectory() As String
            Get
                Return m_ImportDirectory
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ImportDirectory, value, "ImportDirectory", True)
            End Set
        End Property

        ''' <summary>The static file name for files being imported.</summary>
        <Description("The static file name containing violation information to be imported.")> _
        Public Property ImportFileName() As String
            Get
                Return m_ImportFileName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ImportFileName, value, "ImportFileName", True)
            End Set
        End Property

        <Description("The format for the import file.")> _
        Public Property ImportFormatTypeId() As Integer
            Get
                Return m_ImportFormatTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ImportFormatTypeId, value, "ImportFormatTypeId", True)
            End Set
        End Property

        ''' <summary>The static file name for files that indicate rejected violation information. These files are also placed in the "ImportDirectory".</summary>
        <Description("The static file name containing risks that have been rejected by EARS.")> _
        Public Property RejectedFileName() As String
            Get
                Return m_RejectedFileName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RejectedFileName, value, "RejectedFileName", True)
            End Set
        End Property

        <Description("The user or workflow queue that will be used for assigning diary items when rejected drivers are returned.")> _
        Public Property RejectedFileUserOrQueueId() As Integer
            Get
                Return m_RejectedFileUserOrQueueId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RejectedFileUserOrQueueId, value, "RejectedFileUserOrQueueId", True)
            End Set
        End Property

#End Region ' Class Property Declarations

#Region " Class Method Declarations "

        ''' <summary>
        ''' Builds a new configuration with starting values: both directories set to "C:\Temp\", a
        ''' buffer of 100 records, archive copies turned on, and import format type 1.
        ''' ImportFileName and RejectedFileName are not set, so they stay Nothing until they are
        ''' assigned or normalized by the serialization callbacks. The two user or queue ids and
        ''' EARSAccountId stay zero until the caller assigns them.
        ''' </summary>
        Public Shared Function Create() As AccountConfiguration
            Dim entity As AccountConfiguration = New AccountConfiguration()
            ' Each assignment goes through the property setter, and so through SetFieldValue,
            ' rather than straight to the field.
            entity.ExportDirectory = "C:\Temp\"
            entity.ImportDirectory = "C:\Temp\"
            entity.ExportRecordBufferSize = 100
            entity.CreateArchiveCopy = True
            entity.ImportFormatTypeId = 1
            Return entity
        End Function

#End Region ' Class Method Declarations

#Region " Event Declarations "

        ''' <summary>
        ''' Converts string values used internally from String.Empty to Nothing when serializing.
        ''' Note: if you do not set to Nothing, it doesn't save time/space when serializing,
        ''' because Empty is serialized as String.Empty instead of just an empty string (so the
        ''' serialized string actually takes MORE space).
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Only the four path and file name strings are cleared: blank or whitespace-only
            ' values become Nothing, so they are omitted under EmitDefaultValue set to False. For
            ' example, an ImportFileName of "  " is not written.
            If String.IsNullOrWhiteSpace(m_ExportDirectory) Then m_ExportDirectory = Nothing
            If String.IsNullOrWhiteSpace(m_ImportDirectory) Then m_ImportDirectory = Nothing
            If String.IsNullOrWhiteSpace(m_ImportFileName) Then m_ImportFileName = Nothing
            If String.IsNullOrWhiteSpace(m_RejectedFileName) Then m_RejectedFileName = Nothing

        End Sub

        ''' <summary>
        ''' Converts NULL string values to String.Empty to be used internally.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Sets the same four fields back to String.Empty after writing. A whitespace-only
            ' directory therefore ends up as String.Empty on this object, and a field that was
            ' Nothing before serializing, such as a RejectedFileName left unset by Create, also
            ' becomes String.Empty.
            If m_ExportDirectory Is Nothing Then m_ExportDirectory = String.Empty
            If m_ImportDirectory Is Nothing Then m_ImportDirectory = String.Empty
            If m_ImportFileName Is Nothing Then m_ImportFileName = String.Empty
            If m_RejectedFileName Is Nothing Then m_RejectedFileName = String.Empty

        End Sub

        ''' <summary>
        ''' Converts NULL string values to String.Empty to be used internally.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' The DataContract serializer skips field initializers and constructors, so any of the
            ' four strings omitted from the input arrives as Nothing; this makes them
            ' String.Empty.
            If m_ExportDirectory Is Nothing Then m_ExportDirectory = String.Empty
            If m_ImportDirectory Is Nothing Then m_ImportDirectory = String.Empty
            If m_ImportFileName Is Nothing Then m_ImportFileName = String.Empty
            If m_RejectedFileName Is Nothing Then m_RejectedFileName = String.Empty

        End Sub

#End Region ' Event Declarations

    End Class ' End Class AccountConfiguration

End Namespace
