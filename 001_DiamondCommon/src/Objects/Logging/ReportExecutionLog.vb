' Holds one logged run of a report as a flat record: the report and folder, the user by id, login,
' display name and domain, the time it ran, its parameter text, and a parent report level id and
' description. Each field carries a column name for the InsTableObject data layer and a
' data-contract member name. No property setter assigns its field itself; each one goes through
' the inherited SetFieldValue. The three serialization callbacks work on the same string fields:
' blank ones become Nothing just before a write, and any that are Nothing become String.Empty
' after a write and after a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Logging
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "ReportExecutionLog", "reportexecutionlog_id", "reportexecutionlog_id")>
    Public Class ReportExecutionLog
        Inherits InsTableObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' EmitDefaultValue:=False on these members means a zero id, a Nothing string or a default
        ''' date is left out of the data-contract output. A reader then gets the type default back:
        ''' 0, Nothing (which OnDeserializedMethod turns into String.Empty), or DateTime.MinValue.
        ''' </summary>
        <DataField("reportexecutionlog_id"), DataMember(Name:="ReportExecutionLogId", EmitDefaultValue:=False)> Protected m_ReportExecutionLogId As Int32
        <DataField("report_id"), DataMember(Name:="ReportId", EmitDefaultValue:=False)> Protected m_ReportId As Int32
        <DataField("report_display_name", True), DataMember(Name:="ReportName", EmitDefaultValue:=False)> Protected m_ReportName As String
        <DataField("report_folder", True), DataMember(Name:="ReportFolder", EmitDefaultValue:=False)> Protected m_ReportFolder As String
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Int32
        <DataField("login_name", True), DataMember(Name:="UserName", EmitDefaultValue:=False)> Protected m_UserName As String
        <DataField("user_display_name", True), DataMember(Name:="UserDisplayName", EmitDefaultValue:=False)> Protected m_UserDisplayName As String
        <DataField("login_domain", True), DataMember(Name:="UserDomain", EmitDefaultValue:=False)> Protected m_UserDomain As String
        ''' <summary>
        ''' ExecutionDate is a value type, so none of the serialization callbacks touch it; an unset
        ''' date stays DateTime.MinValue and is omitted on write.
        ''' </summary>
        <DataField("execution_date"), DataMember(Name:="ExecutionDate", EmitDefaultValue:=False)> Protected m_ExecutionDate As DateTime
        ''' <summary>
        ''' Parameters is one string with no parsing in this class, so blank text is treated like
        ''' any other blank string and goes out absent.
        ''' </summary>
        <DataField("parameters"), DataMember(Name:="Parameters", EmitDefaultValue:=False)> Protected m_Parameters As String
        ''The parent report level id and dscr.  i need these for the MVR integration report
        <DataField("parent_reportlevel_id"), DataMember(Name:="ParentReportlevelId", EmitDefaultValue:=False)> Protected m_ParentReportlevelId As Int32
        <DataField("parent_report_level_dscr", True), DataMember(Name:="ParentReportLevelDSCR", EmitDefaultValue:=False)> Protected m_ParentReportLevelDSCR As String

#End Region

#Region " Class Property Declarations "

        ''' <summary>
        ''' The field, the new value, the property name and True all go to the inherited
        ''' SetFieldValue, so writing an m_ field directly skips whatever that call does. The same
        ''' holds for every setter below.
        ''' </summary>
        Public Property ReportExecutionLogId() As Int32
            Get
                Return Me.m_ReportExecutionLogId
            End Get
            Set(value As Int32)
                SetFieldValue(Me.m_ReportExecutionLogId, value, "ReportExecutionLogId", True)
            End Set
        End Property
        Public Property ReportId() As Int32
            Get
                Return Me.m_ReportId
            End Get
            Set(value As Int32)
                SetFieldValue(Me.m_ReportId, value, "ReportId", True)
            End Set
        End Property
        Public Property ReportName() As String
            Get
                Return Me.m_ReportName
            End Get
            Set(value As String)
                SetFieldValue(Me.m_ReportName, value, "ReportName", True)
            End Set
        End Property
        Public Property ReportFolder() As String
            Get
                Return Me.m_ReportFolder
            End Get
            Set(value As String)
                SetFieldValue(Me.m_ReportFolder, value, "ReportFolder", True)
            End Set
        End Property
        Public Property UsersId() As Int32
            Get
                Return Me.m_UsersId
            End Get
            Set(value As Int32)
                SetFieldValue(Me.m_UsersId, value, "UsersId", True)
            End Set
        End Property
        Public Property UserName() As String
            Get
                Return Me.m_UserName
            End Get
            Set(value As String)
                SetFieldValue(Me.m_UserName, value, "UserName", True)
            End Set
        End Property
        Public Property UserDisplayName() As String
            Get
                Return Me.m_UserDisplayName
            End Get
            Set(value As String)
                SetFieldValue(Me.m_UserDisplayName, value, "UserDisplayName", True)
            End Set
        End Property
        Public Property UserDomain() As String
            Get
                Return Me.m_UserDomain
            End Get
            Set(value As String)
                SetFieldValue(Me.m_UserDomain, value, "UserDomain", True)
            End Set
        End Property
        Public Property ExecutionDate() As Date
            Get
                Return Me.m_ExecutionDate
            End Get
            Set(value As Date)
                SetFieldValue(Me.m_ExecutionDate, value, "ExecutionDate", True)
            End Set
        End Property
        Public Property Parameters() As String
            Get
                Return Me.m_Parameters
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Parameters, value, "Parameters", True)
            End Set
        End Property

        ''The parent report level id and dscr.  i need these for the MVR integration report
        Public Property ParentReportlevelId() As Int32
            Get
                Return Me.m_ParentReportlevelId
            End Get
            Set(value As Int32)
                SetFieldValue(Me.m_ParentReportlevelId, value, "ParentReportlevelId", True)
            End Set
        End Property
        Public Property ParentReportLevelDSCR() As String
            Get
                Return Me.m_ParentReportLevelDSCR
            End Get
            Set(value As String)
                SetFieldValue(Me.m_ParentReportLevelDSCR, value, "ParentReportLevelDSCR", True)
            End Set
        End Property

#End Region

#Region ".NET Serialization"

        ''' <summary>
        ''' Runs just before an instance is written. Turning blank or whitespace-only strings into
        ''' Nothing lets EmitDefaultValue:=False drop them from the output. This changes the live
        ''' object, which is why OnSerializedMethod must follow.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_ReportName) Then Me.m_ReportName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_UserName) Then Me.m_UserName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Parameters) Then Me.m_Parameters = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ReportFolder) Then Me.m_ReportFolder = Nothing
            If String.IsNullOrWhiteSpace(Me.m_UserDisplayName) Then Me.m_UserDisplayName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_UserDomain) Then Me.m_UserDomain = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ParentReportLevelDSCR) Then Me.m_ParentReportLevelDSCR = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing to undo the Nothing values that OnSerializingMethod left behind. A
        ''' string that was "  " before writing is String.Empty afterward, not its old text.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_ReportName Is Nothing Then Me.m_ReportName = String.Empty
            If Me.m_UserName Is Nothing Then Me.m_UserName = String.Empty
            If Me.m_Parameters Is Nothing Then Me.m_Parameters = String.Empty
            If Me.m_ReportFolder Is Nothing Then Me.m_ReportFolder = String.Empty
            If Me.m_UserDisplayName Is Nothing Then Me.m_UserDisplayName = String.Empty
            If Me.m_UserDomain Is Nothing Then Me.m_UserDomain = String.Empty
            If Me.m_ParentReportLevelDSCR Is Nothing Then Me.m_ParentReportLevelDSCR = String.Empty
        End Sub

        ''' <summary>
        ''' Members absent from the incoming data are never assigned, so they arrive as Nothing, and
        ''' this method fills them with String.Empty. The field list must match the two callbacks
        ''' above, so a new string field needs a line in all three.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_ReportName Is Nothing Then Me.m_ReportName = String.Empty
            If Me.m_UserName Is Nothing Then Me.m_UserName = String.Empty
            If Me.m_Parameters Is Nothing Then Me.m_Parameters = String.Empty
            If Me.m_ReportFolder Is Nothing Then Me.m_ReportFolder = String.Empty
            If Me.m_UserDisplayName Is Nothing Then Me.m_UserDisplayName = String.Empty
            If Me.m_UserDomain Is Nothing Then Me.m_UserDomain = String.Empty
            If Me.m_ParentReportLevelDSCR Is Nothing Then Me.m_ParentReportLevelDSCR = String.Empty
        End Sub

#End Region

    End Class
End Namespace
