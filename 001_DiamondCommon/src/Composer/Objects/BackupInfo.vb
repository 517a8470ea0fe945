' Holds one backup record: database, file, size, duration, backup type, server, and start and
' finish dates. It is an InsObject that both Serializable-driven serializers and
' DataContractSerializer can carry, and every setter passes the field, the new value and the
' property name to SetFieldValue. The six string fields share a serialization cycle. Before
' writing, blank or whitespace-only values become Nothing so EmitDefaultValue:=False leaves them
' out. After writing, and again after reading, any Nothing is turned back into String.Empty. The
' two dates start at 1/1/1800 rather than Nothing, so they are written unless explicitly set to
' Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.PropertyHelper

Namespace Composer.Objects
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BackupInfo
        Inherits InsObject

        ''' <summary>
        ''' Each field carries two names: DataField gives a snake_case name such as database_name,
        ''' while DataMember gives the name used in the serialized contract.
        ''' </summary>
        <DataField("database_name")>
        <DataMember(EmitDefaultValue:=False, Name:="DatabaseName")>
        Protected m_DatabaseName As String

        <DataField("backupfile")>
        <DataMember(EmitDefaultValue:=False, Name:="BackupFile")>
        Protected m_BackupFile As String

        ''' <summary>
        ''' Size and duration are kept as text, so no unit, number format or range is enforced here.
        ''' </summary>
        <DataField("backupsize")>
        <DataMember(EmitDefaultValue:=False, Name:="BackupSize")>
        Protected m_BackupSize As String

        <DataField("duration")>
        <DataMember(EmitDefaultValue:=False, Name:="Duration")>
        Protected m_Duration As String

        <DataField("backuptype")>
        <DataMember(EmitDefaultValue:=False, Name:="BackupType")>
        Protected m_BackupType As String

        <DataField("server_name")>
        <DataMember(EmitDefaultValue:=False, Name:="ServerName")>
        Protected m_ServerName As String

        ''' <summary>
        ''' Only the two date fields pass True as DataField's second argument. The 1/1/1800 initial
        ''' value is not the Nullable default, so EmitDefaultValue:=False still writes it; only
        ''' Nothing is omitted. DataContractSerializer does not run field initializers when reading,
        ''' so a stream without StartDate yields Nothing, not 1/1/1800.
        ''' </summary>
        <DataField("backup_start_date", True)>
        <DataMember(EmitDefaultValue:=False, Name:="StartDate")>
        Protected m_StartDate As Nullable(Of Date) = #1/1/1800#

        <DataField("backup_finish_date", True)>
        <DataMember(EmitDefaultValue:=False, Name:="EndDate")>
        Protected m_EndDate As Nullable(Of Date) = #1/1/1800#

        Public Property DatabaseName As String
            Get
                Return m_DatabaseName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DatabaseName, value, "DatabaseName", True)
            End Set
        End Property

        Public Property BackupFile As String
            Get
                Return m_BackupFile
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BackupFile, value, "BackupFile", True)
            End Set
        End Property

        Public Property BackupSize As String
            Get
                Return m_BackupSize
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BackupSize, value, "BackupSize", True)
            End Set
        End Property

        Public Property Duration As String
            Get
                Return m_Duration
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Duration, value, "Duration", True)
            End Set
        End Property

        Public Property BackupType As String
            Get
                Return m_BackupType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BackupType, value, "BackupType", True)
            End Set
        End Property

        Public Property ServerName As String
            Get
                Return m_ServerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ServerName, value, "ServerName", True)
            End Set
        End Property

        Public Property StartDate As Nullable(Of Date)
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Nullable(Of Date))
                ' The two date setters pass False as SetFieldValue's last argument, where every
                ' string setter passes True.
                SetFieldValue(m_StartDate, value, "StartDate", False)
            End Set
        End Property

        Public Property EndDate As Nullable(Of Date)
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Nullable(Of Date))
                SetFieldValue(m_EndDate, value, "EndDate", False)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. For example, m_BackupSize = "   " becomes
        ''' Nothing, so no BackupSize element appears in the output. The fields are assigned
        ''' directly, so SetFieldValue is not involved.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DatabaseName) Then m_DatabaseName = Nothing
            If String.IsNullOrWhiteSpace(m_BackupFile) Then m_BackupFile = Nothing
            If String.IsNullOrWhiteSpace(m_BackupSize) Then m_BackupSize = Nothing
            If String.IsNullOrWhiteSpace(m_Duration) Then m_Duration = Nothing
            If String.IsNullOrWhiteSpace(m_BackupType) Then m_BackupType = Nothing
            If String.IsNullOrWhiteSpace(m_ServerName) Then m_ServerName = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and restores String.Empty on the live object. A field that held
        ''' whitespace ends up as "" rather than its original text, and one that was Nothing before
        ''' serializing also becomes "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DatabaseName Is Nothing Then m_DatabaseName = String.Empty
            If m_BackupFile Is Nothing Then m_BackupFile = String.Empty
            If m_BackupSize Is Nothing Then m_BackupSize = String.Empty
            If m_Duration Is Nothing Then m_Duration = String.Empty
            If m_BackupType Is Nothing Then m_BackupType = String.Empty
            If m_ServerName Is Nothing Then m_ServerName = String.Empty
        End Sub

        ''' <summary>
        ''' Members missing from the stream, including any dropped by OnSerializingMethod, come back
        ''' as Nothing. This turns each into String.Empty, so right after a read none of the six
        ''' string properties returns Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DatabaseName Is Nothing Then m_DatabaseName = String.Empty
            If m_BackupFile Is Nothing Then m_BackupFile = String.Empty
            If m_BackupSize Is Nothing Then m_BackupSize = String.Empty
            If m_Duration Is Nothing Then m_Duration = String.Empty
            If m_BackupType Is Nothing Then m_BackupType = String.Empty
            If m_ServerName Is Nothing Then m_ServerName = String.Empty
        End Sub
    End Class

End Namespace
