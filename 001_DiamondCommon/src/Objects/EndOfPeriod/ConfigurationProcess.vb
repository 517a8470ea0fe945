' Describes one process step inside an end-of-period configuration, recording the assembly,
' namespace and class names of its code together with execution mode, thread count, lock, date,
' email and error-log settings. FullClassName combines Namespace and ClassName into one type name,
' first stripping a leading AssemblyName prefix from the namespace. Each writable property passes
' its field, value and property name to the base SetFieldValue, and ToString renders the name and
' identifier for display. Around serialization, five string fields are switched between
' String.Empty in memory and Nothing on the wire so blank values are omitted.
Imports Diamond.Common.Attributes

Namespace Objects.EndOfPeriod

    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/EndOfPeriod")>
    <Diamond.Common.Attributes.DataTable("Connection_Diamond", "EOPConfigurationProcessList", "", "eopconfiguration_id", "eopconfigurationprocesslist_num")>
    <DataFieldMissing("added_date")>
    Public Class ConfigurationProcess
        Inherits Global.Diamond.Common.Objects.InsTableObject

#Region " Members "

        <System.Runtime.Serialization.DataMember(Name:="Active", EmitDefaultValue:=False)>
        <DataField("active")>
        Protected m_Active As Boolean

        <System.Runtime.Serialization.DataMember(Name:="AssemblyName", EmitDefaultValue:=False)>
        <DataField("assembly_name")>
        Protected m_AssemblyName As String

        <System.Runtime.Serialization.DataMember(Name:="ClassName", EmitDefaultValue:=False)>
        <DataField("class_name")>
        Protected m_ClassName As String

        <System.Runtime.Serialization.DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)>
        <DataField("eopconfiguration_id")>
        Protected m_ConfigurationId As Int16

        ''' <summary>
        ''' Int16, so the number ranges from -32768 to 32767; it is the second of the two columns
        ''' named at the end of the table attribute.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ConfigurationProcessNumber", EmitDefaultValue:=False)>
        <DataField("eopconfigurationprocesslist_num")>
        Protected m_ConfigurationProcessNumber As Int16

        ''' <summary>
        ''' Description and ProcessDate have no DataField attribute, so they are not bound to a
        ''' column like the other members and are set only through their properties or
        ''' serialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <System.Runtime.Serialization.DataMember(Name:="EnableDates", EmitDefaultValue:=False)>
        <DataField("enable_dates")>
        Protected m_EnableDates As Boolean

        <System.Runtime.Serialization.DataMember(Name:="EnableEmailNotification", EmitDefaultValue:=False)>
        <DataField("enable_email_notification")>
        Protected m_EnableEmailNotification As Boolean

        <System.Runtime.Serialization.DataMember(Name:="ErrorLogCategoryTypeId", EmitDefaultValue:=False)>
        <DataField("errorlogcategorytype_id")>
        Protected m_ErrorLogCategoryTypeId As Global.Diamond.Common.Enums.ErrorLog.ErrorCategory

        <System.Runtime.Serialization.DataMember(Name:="ExecuteAfterSystemDateChange", EmitDefaultValue:=False)>
        <DataField("execute_after_system_date_change")>
        Protected m_ExecuteAfterSystemDateChange As Boolean

        ''' <summary>
        ''' Enum values are stored as given; nothing in this class checks that they are defined
        ''' members of ExecutionModeType.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ExecutionModeTypeId", EmitDefaultValue:=False)>
        <DataField("eopexecutionmodetype_id")>
        Protected m_ExecutionModeTypeId As Global.Diamond.Common.Enums.EndOfPeriod.ExecutionModeType

        ''' <summary>
        ''' A Guid whose default, Guid.Empty, is both omitted from serialization by EmitDefaultValue
        ''' False and shown as blank by ToString.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Identifier", EmitDefaultValue:=False)>
        <DataField("process_identifier")>
        Protected m_Identifier As Guid

        <System.Runtime.Serialization.DataMember(Name:="Name", EmitDefaultValue:=False)>
        <DataField("name")>
        Protected m_Name As String

        <System.Runtime.Serialization.DataMember(Name:="Namespace", EmitDefaultValue:=False)>
        <DataField("namespace_for_class")>
        Protected m_Namespace As String

        ''' <summary>
        ''' Nullable, so Nothing means no date; with EmitDefaultValue False a Nothing value is left
        ''' out of the payload.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ProcessDate", EmitDefaultValue:=False)>
        Protected m_ProcessDate As System.Nullable(Of Date)

        <System.Runtime.Serialization.DataMember(Name:="ShouldLockSystem", EmitDefaultValue:=False)>
        <DataField("should_lock_system")>
        Protected m_ShouldLockSystem As Boolean

        ''' <summary>
        ''' Byte limits the count to 0 through 255; 0 is the default and is not serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ThreadCount", EmitDefaultValue:=False)>
        <DataField("thread_count")>
        Protected m_ThreadCount As Byte

#End Region

#Region " Constructors "

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors")>
        Public Overloads Shared Function Create() As Diamond.Common.Objects.EndOfPeriod.ConfigurationProcess
            ' Returns a plain new instance, since this type owns no collection that needs
            ' preparing.
            Dim oConfigurationProcess As New ConfigurationProcess
            Return oConfigurationProcess
        End Function

#End Region

#Region " Properties "

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Active, value, "Active", True)
            End Set
        End Property

        Public Property AssemblyName() As String
            Get
                Return m_AssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AssemblyName, value, "AssemblyName", True)
            End Set
        End Property

        Public Property ClassName() As String
            Get
                Return m_ClassName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClassName, value, "ClassName", True)
            End Set
        End Property

        Public Property ConfigurationId() As Int16
            Get
                Return m_ConfigurationId
            End Get
            Set(ByVal value As Int16)
                SetFieldValue(m_ConfigurationId, value, "ConfigurationId", True)
            End Set
        End Property

        Public Property ConfigurationProcessNumber() As Int16
            Get
                Return m_ConfigurationProcessNumber
            End Get
            Set(ByVal value As Int16)
                SetFieldValue(m_ConfigurationProcessNumber, value, "ConfigurationProcessNumber", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property EnableDates() As Boolean
            Get
                Return m_EnableDates
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EnableDates, value, "EnableDates", True)
            End Set
        End Property

        Public Property EnableEmailNotification() As Boolean
            Get
                Return m_EnableEmailNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EnableEmailNotification, value, "EnableEmailNotification", True)
            End Set
        End Property

        Public Property ErrorLogCategoryTypeId() As Global.Diamond.Common.Enums.ErrorLog.ErrorCategory
            Get
                Return m_ErrorLogCategoryTypeId
            End Get
            Set(ByVal value As Global.Diamond.Common.Enums.ErrorLog.ErrorCategory)
                SetFieldValue(m_ErrorLogCategoryTypeId, value, "ErrorLogCategoryTypeId", True)
            End Set
        End Property

        Public Property ExecuteAfterSystemDateChange() As Boolean
            Get
                Return m_ExecuteAfterSystemDateChange
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ExecuteAfterSystemDateChange, value, "ExecuteAfterSystemDateChange", True)
            End Set
        End Property

        Public Property ExecutionModeTypeId() As Global.Diamond.Common.Enums.EndOfPeriod.ExecutionModeType
            Get
                Return m_ExecutionModeTypeId
            End Get
            Set(ByVal value As Global.Diamond.Common.Enums.EndOfPeriod.ExecutionModeType)
                SetFieldValue(m_ExecutionModeTypeId, value, "ExecutionModeTypeId", True)
            End Set
        End Property

        Public ReadOnly Property FullClassName() As String
            Get
                ' Starts from the bare ClassName, which is also the result when Namespace is
                ' Nothing, empty or whitespace, or when anything below throws.
                Dim sClassName As String = Me.ClassName
                Try
                    If Not String.IsNullOrWhiteSpace(Me.Namespace) Then
                        ' The prefix is AssemblyName plus a dot; a Nothing AssemblyName formats as
                        ' empty text, giving a prefix of just a dot.
                        Dim sAssemblyPrefix As String = String.Format("{0}.", Me.AssemblyName)
                        ' The match ignores case, and the namespace must be longer than the prefix
                        ' so something remains after stripping. Example: AssemblyName "Eop.Tasks",
                        ' Namespace "eop.tasks.Billing", ClassName "Runner" gives the 10-character
                        ' prefix "Eop.Tasks."; the namespace has 17 characters, so the result is
                        ' "Billing.Runner".
                        If Me.Namespace.StartsWith(sAssemblyPrefix, StringComparison.OrdinalIgnoreCase) AndAlso Me.Namespace.Length > sAssemblyPrefix.Length Then
                            sClassName = String.Format("{0}.{1}", Me.Namespace.Substring(sAssemblyPrefix.Length), Me.ClassName)
                        Else
                            ' There is no assembly prefix to strip, so the whole namespace is
                            ' kept: Namespace "Shared.Jobs" with ClassName "Runner" gives
                            ' "Shared.Jobs.Runner".
                            sClassName = String.Format("{0}.{1}", Me.Namespace, Me.ClassName)
                        End If
                    End If
                Catch x As Exception
                    ' The exception is traced and swallowed, so the getter returns the plain
                    ' ClassName instead of failing.
                    Diamond.Common.Diagnostics.DebugUtils.TraceException(x, "", True)
                End Try
                Return sClassName
            End Get
        End Property

        Public Property Identifier() As Guid
            Get
                Return m_Identifier
            End Get
            Set(ByVal value As Guid)
                SetFieldValue(m_Identifier, value, "Identifier", True)
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Name, value, "Name", True)
            End Set
        End Property

        Public Property [Namespace]() As String
            Get
                Return m_Namespace
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Namespace, value, "Namespace", True)
            End Set
        End Property

        Public Property ProcessDate() As Global.System.Nullable(Of Date)
            Get
                Return m_ProcessDate
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                SetFieldValue(m_ProcessDate, value, "ProcessDate", True)
            End Set
        End Property

        Public Property ShouldLockSystem() As Boolean
            Get
                Return m_ShouldLockSystem
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShouldLockSystem, value, "ShouldLockSystem", True)
            End Set
        End Property

        Public Property ThreadCount() As Byte
            Get
                Return m_ThreadCount
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_ThreadCount, value, "ThreadCount", True)
            End Set
        End Property

#End Region

#Region " Methods "

        Public Overrides Function ToString() As String
            ' Guid.Empty is replaced by Nothing, which String.Format renders as empty text, so an
            ' unset identifier prints as "Name: Billing, Identifier: " with nothing after the
            ' label.
            Return String.Format("Name: {0}, Identifier: {1}", Me.Name, If(Me.Identifier = Guid.Empty, Nothing, Me.Identifier.ToString))
        End Function

#End Region

#Region " Serialization "

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Any of these five strings that is Nothing, empty or whitespace becomes Nothing so
            ' EmitDefaultValue False omits it from the payload.
            If String.IsNullOrWhiteSpace(m_AssemblyName) Then m_AssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_ClassName) Then m_ClassName = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_Namespace) Then m_Namespace = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Puts back String.Empty for each field blanked above, so the object stays usable
            ' after it has been written; whitespace-only values do not return to their original
            ' text.
            If m_AssemblyName Is Nothing Then m_AssemblyName = String.Empty
            If m_ClassName Is Nothing Then m_ClassName = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Namespace Is Nothing Then m_Namespace = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Members absent from the payload deserialize as Nothing; replacing them with
            ' String.Empty means callers get empty strings, never Nothing, for these five fields.
            If m_AssemblyName Is Nothing Then m_AssemblyName = String.Empty
            If m_ClassName Is Nothing Then m_ClassName = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Namespace Is Nothing Then m_Namespace = String.Empty
        End Sub

#End Region

    End Class

End Namespace
