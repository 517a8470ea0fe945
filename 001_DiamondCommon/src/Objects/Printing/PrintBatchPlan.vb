' Describes one row of the PrintBatchPlan table: a plan's client, frequency, status, start and
' filter dates, export location, file-name option and run flags. Id fields are IdValue objects
' that their getters create on first read. Date fields are InsDateTime values, and strings start
' empty from the constructor. Serialization callbacks turn empty strings and empty dates into
' Nothing before writing, so EmitDefaultValue:=False leaves them out. After writing and after
' reading, the same callbacks turn Nothing back into empty, repeating the constructor's string
' defaults for instances that were never constructed.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable>
    <DataTable("connection_company", "PrintBatchPlan", "", "printbatchplan_id")>
    Public Class PrintBatchPlan
        Inherits InsPolicyObject

#Region " Declarations "

        ''' <summary>
        ''' PrintBatchPlan ID
        ''' </summary>
        <DataField("printbatchplan_id")>
        <DataMember(Name:="PrintBatchPlanId", EmitDefaultValue:=False)>
        Protected m_PrintBatchPlanId As IdValue

        ''' <summary>
        ''' PrintClient ID
        ''' </summary>
        <DataField("printclient_id")>
        <DataMember(Name:="PrintClientId", EmitDefaultValue:=False)>
        Protected m_PrintClientId As IdValue

        ''' <summary>
        ''' Description
        ''' </summary>
        <DataField("printbatchplan_dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' PrintFrequency ID
        ''' </summary>
        <DataField("printfrequency_id")>
        <DataMember(Name:="PrintFrequencyId", EmitDefaultValue:=False)>
        Protected m_PrintFrequencyId As IdValue

        ''' <summary>
        ''' Start Date
        ''' </summary>
        <DataField("start_date")>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Protected m_StartDate As InsDateTime

        ''' <summary>
        ''' PrintBatchPlanStatus ID
        ''' </summary>
        <DataField("printbatchplanstatus_id")>
        <DataMember(Name:="PrintBatchPlanStatusId", EmitDefaultValue:=False)>
        Protected m_PrintBatchPlanStatusId As IdValue

        ''' <summary>
        ''' Export Path
        ''' </summary>
        <DataField("export_path")>
        <DataMember(Name:="ExportPath", EmitDefaultValue:=False)>
        Protected m_ExportPath As String

        ''' <summary>
        ''' Export  Filename
        ''' </summary>
        <DataField("export_filename")>
        <DataMember(Name:="ExportFilename", EmitDefaultValue:=False)>
        Protected m_ExportFilename As String

        ''' <summary>
        ''' Print Filename Option ID
        ''' </summary>
        <DataField("printfilenameoption_id")>
        <DataMember(Name:="PrintFilenameOptionId", EmitDefaultValue:=False)>
        Protected m_PrintFilenameOptionId As IdValue

        ''' <summary>
        ''' Roll Weekends
        ''' </summary>
        <DataField("roll_weekends")>
        <DataMember(Name:="RollWeekends", EmitDefaultValue:=False)>
        Protected m_RollWeekends As Boolean

        ''' <summary>
        ''' Run Now
        ''' </summary>
        <DataField("run_now")>
        <DataMember(Name:="RunNow", EmitDefaultValue:=False)>
        Protected m_RunNow As Boolean

        ''' <summary>
        ''' Filter Today
        ''' </summary>
        <DataField("filter_today")>
        <DataMember(Name:="FilterToday", EmitDefaultValue:=False)>
        Protected m_FilterToday As Boolean

        ''' <summary>
        ''' Filter Date
        ''' </summary>
        <DataField("filter_date")>
        <DataMember(Name:="FilterDate", EmitDefaultValue:=False)>
        Protected m_FilterDate As InsDateTime

#End Region

#Region " Properties "

        ''' <summary>
        ''' PrintBatchPlan Id
        ''' </summary>
        Public Property PrintBatchPlanId() As IdValue
            Get
                ' Reading a never-set id creates and stores a new IdValue, so this getter does not
                ' return Nothing. The getter has a side effect. The creation assigns the field
                ' directly, not through SetFieldValue, so it is not reported as a property change.
                If m_PrintBatchPlanId Is Nothing Then m_PrintBatchPlanId = New IdValue
                Return m_PrintBatchPlanId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(m_PrintBatchPlanId, value, "PrintBatchPlanId", True)
            End Set
        End Property

        ''' <summary>
        ''' PrintClient Id
        ''' </summary>
        Public Property PrintClientId() As IdValue
            Get
                ' Same lazy creation as PrintBatchPlanId. Even a read-only access leaves
                ' m_PrintClientId set to a new IdValue afterwards.
                If m_PrintClientId Is Nothing Then m_PrintClientId = New IdValue
                Return m_PrintClientId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(m_PrintClientId, value, "PrintClientId", True)
            End Set
        End Property

        ''' <summary>
        ''' Description
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' PrintFrequency Id
        ''' </summary>
        Public Property PrintFrequencyId() As IdValue
            Get
                ' Creates the IdValue on first read. After that, the field is no longer Nothing,
                ' so a later pass has an IdValue to consider for output instead of skipping the
                ' member as a default.
                If m_PrintFrequencyId Is Nothing Then m_PrintFrequencyId = New IdValue
                Return m_PrintFrequencyId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(m_PrintFrequencyId, value, "PrintFrequencyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Start Date
        ''' </summary>
        Public Property StartDate() As InsDateTime
            Get
                ' Unlike the IdValue properties, returns the field as stored with no lazy
                ' creation. What the field holds before a value is assigned depends only on
                ' InsDateTime's own default.
                Return m_StartDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        ''' <summary>
        ''' PrintBatchPlanStatus Id
        ''' </summary>
        Public Property PrintBatchPlanStatusId() As IdValue
            Get
                ' Lazily creates the status IdValue like the other id getters, directly on the
                ' field.
                If m_PrintBatchPlanStatusId Is Nothing Then m_PrintBatchPlanStatusId = New IdValue
                Return m_PrintBatchPlanStatusId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(m_PrintBatchPlanStatusId, value, "PrintBatchPlanStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' Export Path
        ''' </summary>
        Public Property ExportPath() As String
            Get
                Return m_ExportPath
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ExportPath, value, "ExportPath", True)
            End Set
        End Property

        ''' <summary>
        ''' Export File Name
        ''' </summary>
        Public Property ExportFilename() As String
            Get
                ' Not checked or combined with ExportPath here. Both are stored as given, and
                ' blank values are turned into "" by the callbacks below.
                Return m_ExportFilename
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ExportFilename, value, "ExportFilename", True)
            End Set
        End Property

        ''' <summary>
        ''' Print Filename Option Id
        ''' </summary>
        Public Property PrintFilenameOptionId() As IdValue
            Get
                ' Follows the same create-on-read pattern as the other id properties.
                If m_PrintFilenameOptionId Is Nothing Then m_PrintFilenameOptionId = New IdValue
                Return m_PrintFilenameOptionId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(m_PrintFilenameOptionId, value, "PrintFilenameOptionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Roll Weekends
        ''' </summary>
        Public Property RollWeekends() As Boolean
            Get
                ' A False flag here and in the other Boolean fields is left out of the output and
                ' reads back as False.
                Return m_RollWeekends
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_RollWeekends, value, "RollWeekends", True)
            End Set
        End Property

        ''' <summary>
        ''' Run Now
        ''' </summary>
        Public Property RunNow() As Boolean
            Get
                Return m_RunNow
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_RunNow, value, "RunNow", True)
            End Set
        End Property

        ''' <summary>
        ''' Filter Today
        ''' </summary>
        Public Property FilterToday() As Boolean
            Get
                Return m_FilterToday
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_FilterToday, value, "FilterToday", True)
            End Set
        End Property

        ''' <summary>
        ''' Filter Date
        ''' </summary>
        Public Property FilterDate() As InsDateTime
            Get
                ' Like StartDate, has no lazy creation. Its empty state is handled only through
                ' the InsDateTime calls in the callbacks.
                Return m_FilterDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_FilterDate, value, "FilterDate", True)
            End Set
        End Property

#End Region

#Region " Non-Serialized "

#End Region

#Region " Serialization "

        ' Serialization Callbacks

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' set "empty string" to hard null when serializing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' Whitespace-only paths also become Nothing. For example, "   " is dropped from the
            ' output and becomes "" after the pass, so the spaces are not kept.
            If String.IsNullOrWhiteSpace(m_ExportPath) Then m_ExportPath = Nothing
            If String.IsNullOrWhiteSpace(m_ExportFilename) Then m_ExportFilename = Nothing
            ' Dates use InsDateTime's own IsEmpty and SetToNothing, called on the field itself
            ' rather than replacing it as the string lines do. This puts empty dates into the
            ' state that is left out of the output.
            If m_StartDate.IsEmpty() Then m_StartDate.SetToNothing()
            If m_FilterDate.IsEmpty() Then m_FilterDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Reverses OnSerializingMethod after writing. That method changed the live fields, so
        ''' without this step the strings would stay Nothing in memory. A string that was Nothing
        ''' before the pass also ends as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' set "hard null" back to "empty string" after serializing
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ExportPath Is Nothing Then m_ExportPath = String.Empty
            If m_ExportFilename Is Nothing Then m_ExportFilename = String.Empty
            ' Mirrors the date step of OnSerializingMethod. A date left in its Nothing state is
            ' put back to empty with SetToEmpty, matching the string handling above.
            If m_StartDate.IsNothing() Then m_StartDate.SetToEmpty()
            If m_FilterDate.IsNothing() Then m_FilterDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Data-contract reading does not run Sub New. These lines therefore give received objects
        ''' the same empty strings the constructor gives new ones, plus empty dates where the
        ''' payload had none.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ExportPath Is Nothing Then m_ExportPath = String.Empty
            If m_ExportFilename Is Nothing Then m_ExportFilename = String.Empty
            ' Dates that were left out of the payload come back in InsDateTime's Nothing state and
            ' are set to empty here, as OnSerializedMethod does after writing.
            If m_StartDate.IsNothing() Then m_StartDate.SetToEmpty()
            If m_FilterDate.IsNothing() Then m_FilterDate.SetToEmpty()
        End Sub

#End Region

#Region " Constructor(s) "

        ''' <summary>
        ''' Only the three strings get starting values. The IdValue fields stay Nothing until their
        ''' getters create them, and the InsDateTime fields keep their declared default.
        ''' </summary>
        Sub New()
            MyBase.New()
            m_Description = String.Empty
            m_ExportPath = String.Empty
            m_ExportFilename = String.Empty
        End Sub

#End Region

    End Class
End Namespace
