' Holds one error-log record, with the module, function, machine and user involved plus claim and
' web-workflow context, as a serializable data contract whose members also carry DataField names
' matching the ErrorLog columns. Each writable property passes its new value to the inherited
' SetFieldValue. The three description properties turn the numeric category, severity and type
' into enum names through GetEnumName and cache that text. Around serialization,
' OnSerializingMethod base64-encodes the text members before writing and OnSerializedMethod
' decodes them afterwards. On the receiving side OnDeserializedMethod decodes them, so these three
' hooks must always handle the same members in the same way.
#Region " Imports "

Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Text
Imports System.Xml
Imports Diamond.Common.Attributes

#End Region ' Imports 				

Namespace Objects
    <Serializable(), _
    Attributes.DataTable("Connection_Company", "ErrorLog", "errorlog_id", New String() {"errorlog_id"}), _
    Attributes.DataFieldMissing("detailstatuscode_id"), _
    Diamond.Common.Attributes.Definition("ErrorLog object"), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class ErrorLog
        Inherits InsPolicyDetailTableObject

#If Not Silverlight Then

#Region " Private Member Variables "

        ''' <summary>
        ''' Key of the record, the column named as key in the DataTable attribute. With
        ''' EmitDefaultValue False an id of 0 is left out of the message, and it still arrives as 0
        ''' because a missing member keeps the type's default.
        ''' </summary>
        <DataField("errorlog_id"), DataMember(Name:="ErrorLogId", EmitDefaultValue:=False)> _
        Protected m_ErrorLogId As Integer
        ''' <summary>
        ''' Text members start as String.Empty here, but DataContractSerializer builds instances
        ''' without running constructors or field initializers. A received copy therefore only gets
        ''' String.Empty back through OnDeserializedMethod.
        ''' </summary>
        <DataField("module_name"), DataMember(Name:="ModuleName", EmitDefaultValue:=False)> _
        Protected m_ModuleName As String = String.Empty
        <DataField("function_name"), DataMember(Name:="FunctionName", EmitDefaultValue:=False)> _
        Protected m_FunctionName As String = String.Empty
        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer
        <DataField("machine_name"), DataMember(Name:="MachineName", EmitDefaultValue:=False)> _
        Protected m_MachineName As String = String.Empty
        <DataField("source"), DataMember(Name:="Source", EmitDefaultValue:=False)> _
        Protected m_Source As String = String.Empty
        <DataField("number"), DataMember(Name:="Number", EmitDefaultValue:=False)> _
        Protected m_Number As Integer
        <DataField("component_name"), DataMember(Name:="ComponentName", EmitDefaultValue:=False)> _
        Protected m_ComponentName As String = String.Empty
        ''' <summary>
        ''' Like every text member, this is sent as base64, which takes 4 characters per 3 UTF-8
        ''' bytes, rounded up. For example, 300 bytes of debug text travel as 400 characters.
        ''' </summary>
        <DataField("debug_info"), DataMember(Name:="DebugInfo", EmitDefaultValue:=False)> _
        Protected m_DebugInfo As String = String.Empty
        ''' <summary>
        ''' Stored as a plain Integer, not as the enum, so any number can be held.
        ''' ErrorCategoryDescription turns a number with no enum member into Unknown.
        ''' </summary>
        <DataField("error_category"), DataMember(Name:="ErrorCategory", EmitDefaultValue:=False)> _
        Protected m_ErrorCategory As Integer
        ''' <summary>
        ''' Has no DataField tag, unlike the numeric code beside it, and no initializer. Nothing
        ''' means the text has not been looked up yet, and the member is only sent if the property
        ''' was read before serializing.
        ''' </summary>
        <DataMember(Name:="ErrorCategoryDescription", EmitDefaultValue:=False)> _
        Protected m_ErrorCategoryDescription As String
        <DataField("error_severity"), DataMember(Name:="ErrorSeverity", EmitDefaultValue:=False)> _
        Protected m_ErrorSeverity As Integer
        <DataMember(Name:="ErrorSeverityDescription", EmitDefaultValue:=False)> _
        Protected m_ErrorSeverityDescription As String
        <DataField("error_type"), DataMember(Name:="ErrorType", EmitDefaultValue:=False)> _
        Protected m_ErrorType As Integer
        <DataMember(Name:="ErrorTypeDescription", EmitDefaultValue:=False)> _
        Protected m_ErrorTypeDescription As String
        <DataField("subsystem_name"), DataMember(Name:="SubsystemName", EmitDefaultValue:=False)> _
        Protected m_SubsystemName As String = String.Empty
        ''' <summary>
        ''' The only DataField here given a second argument of True. UserName has no setter, so this
        ''' member changes only when the field itself is written, for example by deserialization.
        ''' </summary>
        <DataField("user_name", True), DataMember(Name:="UserName", EmitDefaultValue:=False)> _
        Protected m_UserName As String = String.Empty
        <DataField("version"), DataMember(Name:="Version", EmitDefaultValue:=False)> _
        Protected m_Version As String = String.Empty
        ''' <summary>
        ''' False is the default, so an unprocessed record omits this member from the message and
        ''' still reads False after deserializing.
        ''' </summary>
        <DataField("processed"), DataMember(Name:="Processed", EmitDefaultValue:=False)> _
        Protected m_Processed As Boolean
        ''' <summary>
        ''' These four claim members are Private, unlike the Protected ones around them. Derived
        ''' classes must therefore change them through the properties and so through SetFieldValue.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer
        <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer
        <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num"), DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionNum As Integer
        <DataField("webversion_id"), DataMember(Name:="WebVersionId", EmitDefaultValue:=False)> _
        Protected m_WebVersionId As Integer
        <DataField("webworkflow_id"), DataMember(Name:="WebWorkflowId", EmitDefaultValue:=False)> _
        Protected m_WebWorkflowId As Integer
        ''' <summary>
        ''' Byte, so the stored index can only be 0 through 255.
        ''' </summary>
        <DataField("tab_strip_current_index"), DataMember(Name:="TabStripCurrentIndex", EmitDefaultValue:=False)> _
        Protected m_TabStripCurrentIndex As Byte
        ''' <summary>
        ''' This member and the three below it have no initializer, so they start as Nothing rather
        ''' than String.Empty. After this object is serialized, or after a round trip, an unset one
        ''' reads as String.Empty.
        ''' </summary>
        <DataField("current_selected_workflow_tab_path"), DataMember(Name:="CurrentSelectedWorkflowTabPath", EmitDefaultValue:=False)> _
        Protected m_CurrentSelectedWorkflowTabPath As String
        <DataField("current_control_name"), DataMember(Name:="CurrentControlName", EmitDefaultValue:=False)> _
        Protected m_CurrentControlName As String
        <DataField("last_accessed_user_control_for_viewstate"), DataMember(Name:="LastAccessedUserControlForViewState", EmitDefaultValue:=False)> _
        Protected m_LastAccessedUserControlForViewState As String
        <DataField("workflow_validations"), DataMember(Name:="WorkflowValidations", EmitDefaultValue:=False)> _
        Protected m_WorkflowValidations As String

#End Region ' Private Member Variables

        ''' <summary>
        ''' Instances built here get the String.Empty initializers. Deserialized ones do not, which
        ''' is why OnDeserializedMethod fills Nothing members.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' Each setter in this class passes the field, the new value, the property name and True to
        ''' the inherited SetFieldValue instead of assigning directly. Whatever that method does on
        ''' assignment therefore applies to every writable property alike.
        ''' </summary>
        Public Property ErrorLogId() As Integer
            Get
                Return m_ErrorLogId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ErrorLogId, Value, "ErrorLogId", True)
            End Set
        End Property

        Public Property ModuleName() As String
            Get
                Return m_ModuleName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ModuleName, Value, "ModuleName", True)
            End Set
        End Property

        Public Property FunctionName() As String
            Get
                Return m_FunctionName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FunctionName, Value, "FunctionName", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        Public Property MachineName() As String
            Get
                Return m_MachineName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_MachineName, Value, "MachineName", True)
            End Set
        End Property

        Public Property Source() As String
            Get
                Return m_Source
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Source, Value, "Source", True)
            End Set
        End Property

        Public Property Number() As Integer
            Get
                Return m_Number
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Number, Value, "Number", True)
            End Set
        End Property

        Public Property ComponentName() As String
            Get
                Return m_ComponentName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ComponentName, Value, "ComponentName", True)
            End Set
        End Property

        Public Property DebugInfo() As String
            Get
                Return m_DebugInfo
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DebugInfo, Value, "DebugInfo", True)
            End Set
        End Property

        Public Property ErrorCategory() As Integer
            Get
                Return m_ErrorCategory
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ErrorCategory, Value, "ErrorCategory", True)
            End Set
        End Property

        ''' <summary>
        ''' Read-only and cached on first read. The text is GetEnumName's output for ErrorCategory,
        ''' so a category with no enum member gives Unknown.
        ''' </summary>
        Public ReadOnly Property ErrorCategoryDescription() As String
            Get
                ' The text is computed once and cached. If ErrorCategory changes after this is
                ' first read, the old text stays. Only Nothing triggers the lookup, so a field
                ' already set to String.Empty stays empty.
                If m_ErrorCategoryDescription Is Nothing Then m_ErrorCategoryDescription = GetEnumName(GetType(Enums.ErrorLog.ErrorCategory), ErrorCategory)
                Return m_ErrorCategoryDescription
            End Get
        End Property

        Public Property ErrorSeverity() As Integer
            Get
                Return m_ErrorSeverity
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ErrorSeverity, Value, "ErrorSeverity", True)
            End Set
        End Property

        ''' <summary>
        ''' Uses the same once-only caching as ErrorCategoryDescription, keyed on ErrorSeverity. A
        ''' later severity change does not refresh the cached text, and a text received from the
        ''' sender is kept as it is.
        ''' </summary>
        Public ReadOnly Property ErrorSeverityDescription() As String
            Get
                If m_ErrorSeverityDescription Is Nothing Then m_ErrorSeverityDescription = GetEnumName(GetType(Enums.ErrorLog.ErrorSeverity), ErrorSeverity)
                Return m_ErrorSeverityDescription
            End Get
        End Property

        Public Property ErrorType() As Integer
            Get
                Return m_ErrorType
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ErrorType, Value, "ErrorType", True)
            End Set
        End Property

        ''' <summary>
        ''' Same caching as the other two descriptions, based on ErrorType. A cached Unknown stays
        ''' even if ErrorType is later set to a defined value.
        ''' </summary>
        Public ReadOnly Property ErrorTypeDescription() As String
            Get
                If m_ErrorTypeDescription Is Nothing Then m_ErrorTypeDescription = GetEnumName(GetType(Enums.ErrorLog.ErrorType), ErrorType)
                Return m_ErrorTypeDescription
            End Get
        End Property

        Public Property SubsystemName() As String
            Get
                Return m_SubsystemName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_SubsystemName, Value, "SubsystemName", True)
            End Set
        End Property

        ''' <summary>
        ''' No setter, so callers cannot change the user name through this class. A new instance
        ''' reads String.Empty, and a received one reads the decoded sender value.
        ''' </summary>
        Public ReadOnly Property UserName() As String
            Get
                Return m_UserName
            End Get
        End Property

        Public Property Version() As String
            Get
                Return m_Version
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Version, Value, "Version", True)
            End Set
        End Property

        Public Property Processed() As Boolean
            Get
                Return m_Processed
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Processed, Value, "Processed", True)
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimFeatureNum, Value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimTransactionNum, Value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property WebVersionId() As Integer
            Get
                Return m_WebVersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_WebVersionId, Value, "WebVersionId", True)
            End Set
        End Property

        Public Property WebWorkflowId() As Integer
            Get
                Return m_WebWorkflowId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_WebWorkflowId, Value, "WebWorkflowId", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter takes a Byte, so callers with an Integer index must convert it into the 0 to
        ''' 255 range before assigning.
        ''' </summary>
        Public Property TabStripCurrentIndex() As Byte
            Get
                Return m_TabStripCurrentIndex
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_TabStripCurrentIndex, Value, "TabStripCurrentIndex", True)
            End Set
        End Property

        Public Property CurrentSelectedWorkflowTabPath() As String
            Get
                Return m_CurrentSelectedWorkflowTabPath
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CurrentSelectedWorkflowTabPath, Value, "CurrentSelectedWorkflowTabPath", True)
            End Set
        End Property

        Public Property CurrentControlName() As String
            Get
                Return m_CurrentControlName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CurrentControlName, Value, "CurrentControlName", True)
            End Set
        End Property

        Public Property LastAccessedUserControlForViewState() As String
            Get
                Return m_LastAccessedUserControlForViewState
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LastAccessedUserControlForViewState, Value, "LastAccessedUserControlForViewState", True)
            End Set
        End Property

        Public Property WorkflowValidations() As String
            Get
                Return m_WorkflowValidations
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WorkflowValidations, value, "WorkflowValidations", True)
            End Set
        End Property

#Region " Protected Methods "

        ''' <summary>
        ''' Builds the display text for an enum-coded number. A defined value gives its member name
        ''' followed by the number in parentheses; any other value gives the bare word Unknown with
        ''' no number.
        ''' </summary>
        Protected Function GetEnumName(ByVal enumType As Type, ByVal value As Integer) As String
            Dim enumName As String = "Unknown"
            ' IsDefined is given an Integer, so each enum passed here needs Integer as its
            ' underlying type, because a mismatched type makes IsDefined throw ArgumentException.
            ' With a Flags-style enum, a combination of members is not itself defined and yields
            ' Unknown.
            If [Enum].IsDefined(enumType, value) Then
                ' For example, a member N with value 3 gives "N (3)". The number is kept so two
                ' readings of the same name can still be told apart by value.
                enumName = [Enum].GetName(enumType, value) & " (" & value & ")"
            End If
            Return enumName
        End Function

#End Region ' Protected Methods

#Region " Serialization Methods "

        ''' <summary>
        ''' Runs before the serializer reads the fields and rewrites this object's own fields in
        ''' place. Until OnSerializedMethod runs, the text members hold base64, not readable text.
        ''' For example, ModuleName "Abc" is "QWJj" in between.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            '' Convert strings to base64 strings so that XML characters in them don't cause problems.

            If String.IsNullOrWhiteSpace(m_ModuleName) Then
                ' Blank or whitespace-only text becomes Nothing, which EmitDefaultValue False
                ' leaves out of the message. It comes back as String.Empty, so a value of three
                ' spaces is not kept.
                m_ModuleName = Nothing
            Else
                ' Encodes to UTF-8 bytes first, then to base64, so characters such as < and &
                ' reach the message only as letters, digits, +, / and =. OnDeserializedMethod
                ' undoes the two steps in reverse order.
                m_ModuleName = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_ModuleName))
            End If
            If String.IsNullOrWhiteSpace(m_FunctionName) Then
                m_FunctionName = Nothing
            Else
                m_FunctionName = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_FunctionName))
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            Else
                m_Description = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_Description))
            End If
            If String.IsNullOrWhiteSpace(m_MachineName) Then
                m_MachineName = Nothing
            Else
                m_MachineName = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_MachineName))
            End If
            If String.IsNullOrWhiteSpace(m_Source) Then
                m_Source = Nothing
            Else
                m_Source = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_Source))
            End If
            If String.IsNullOrWhiteSpace(m_ComponentName) Then
                m_ComponentName = Nothing
            Else
                m_ComponentName = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_ComponentName))
            End If
            If String.IsNullOrWhiteSpace(m_DebugInfo) Then
                m_DebugInfo = Nothing
            Else
                m_DebugInfo = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_DebugInfo))
            End If
            ' A description still Nothing because it was never read stays Nothing and is omitted.
            ' One that was read is encoded and sent like the other text.
            If String.IsNullOrWhiteSpace(m_ErrorCategoryDescription) Then
                m_ErrorCategoryDescription = Nothing
            Else
                m_ErrorCategoryDescription = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_ErrorCategoryDescription))
            End If
            If String.IsNullOrWhiteSpace(m_ErrorSeverityDescription) Then
                m_ErrorSeverityDescription = Nothing
            Else
                m_ErrorSeverityDescription = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_ErrorSeverityDescription))
            End If
            If String.IsNullOrWhiteSpace(m_ErrorTypeDescription) Then
                m_ErrorTypeDescription = Nothing
            Else
                m_ErrorTypeDescription = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_ErrorTypeDescription))
            End If
            If String.IsNullOrWhiteSpace(m_SubsystemName) Then
                m_SubsystemName = Nothing
            Else
                m_SubsystemName = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_SubsystemName))
            End If
            ' UserName is encoded even though it has no setter, because the receiver can only fill
            ' it through this member.
            If String.IsNullOrWhiteSpace(m_UserName) Then
                m_UserName = Nothing
            Else
                m_UserName = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_UserName))
            End If
            If String.IsNullOrWhiteSpace(m_Version) Then
                m_Version = Nothing
            Else
                m_Version = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_Version))
            End If
            If String.IsNullOrWhiteSpace(m_CurrentSelectedWorkflowTabPath) Then
                m_CurrentSelectedWorkflowTabPath = Nothing
            Else
                m_CurrentSelectedWorkflowTabPath = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_CurrentSelectedWorkflowTabPath))
            End If
            If String.IsNullOrWhiteSpace(m_CurrentControlName) Then
                m_CurrentControlName = Nothing
            Else
                m_CurrentControlName = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_CurrentControlName))
            End If
            If String.IsNullOrWhiteSpace(m_LastAccessedUserControlForViewState) Then
                m_LastAccessedUserControlForViewState = Nothing
            Else
                m_LastAccessedUserControlForViewState = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_LastAccessedUserControlForViewState))
            End If
            ' Every member encoded here has a matching decode in OnDeserializedMethod. A text
            ' member added to only one of the two methods either stays as base64 on the sender
            ' after OnSerializedMethod or reaches the receiver as unreadable base64.
            If String.IsNullOrWhiteSpace(m_WorkflowValidations) Then
                m_WorkflowValidations = Nothing
            Else
                m_WorkflowValidations = Convert.ToBase64String(Encoding.UTF8.GetBytes(m_WorkflowValidations))
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing. It decodes each text field back to plain text and replaces Nothing
        ''' with String.Empty, so fields blanked for the message read as empty again. Description
        ''' members that were never read stay Nothing, so their properties still look the name up.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' The sender's copy is put back the way the receiver reads it, so both sides see
            ' the same plain text.
            OnDeserializedMethod(context)
        End Sub

        ''' <summary>
        ''' Runs after the members are read. An absent member arrives as Nothing and becomes
        ''' String.Empty, except the description members, which stay Nothing so their properties
        ''' look the name up. Any member that is present must be valid base64 of UTF-8 text, because
        ''' Convert.FromBase64String throws FormatException otherwise and the whole record fails to
        ''' deserialize. Plain text in these members is therefore never accepted from a sender.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            '' Convert strings from base64 strings if they were encoded.
            If m_ModuleName Is Nothing Then
                ' A member left out of the message arrives as Nothing, because no initializer runs
                ' on deserialization. It is set to String.Empty here so readers of these
                ' properties never get Nothing.
                m_ModuleName = String.Empty
            Else
                ' Reverses OnSerializingMethod by turning base64 into bytes, then the bytes into
                ' UTF-8 text, so "QWJj" becomes "Abc". Each value must have been encoded exactly
                ' once, because decoding a plain value again would throw FormatException.
                m_ModuleName = Encoding.UTF8.GetString(Convert.FromBase64String(m_ModuleName))
            End If
            If m_FunctionName Is Nothing Then
                m_FunctionName = String.Empty
            Else
                m_FunctionName = Encoding.UTF8.GetString(Convert.FromBase64String(m_FunctionName))
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            Else
                m_Description = Encoding.UTF8.GetString(Convert.FromBase64String(m_Description))
            End If
            If m_MachineName Is Nothing Then
                m_MachineName = String.Empty
            Else
                m_MachineName = Encoding.UTF8.GetString(Convert.FromBase64String(m_MachineName))
            End If
            If m_Source Is Nothing Then
                m_Source = String.Empty
            Else
                m_Source = Encoding.UTF8.GetString(Convert.FromBase64String(m_Source))
            End If
            If m_ComponentName Is Nothing Then
                m_ComponentName = String.Empty
            Else
                m_ComponentName = Encoding.UTF8.GetString(Convert.FromBase64String(m_ComponentName))
            End If
            If m_DebugInfo Is Nothing Then
                m_DebugInfo = String.Empty
            Else
                m_DebugInfo = Encoding.UTF8.GetString(Convert.FromBase64String(m_DebugInfo))
            End If
            ' A description arrives only if the sender read the property before serializing.
            ' Otherwise it stays Nothing here and the property looks the name up when first read.
            If m_ErrorCategoryDescription IsNot Nothing Then
                m_ErrorCategoryDescription = Encoding.UTF8.GetString(Convert.FromBase64String(m_ErrorCategoryDescription))
            End If
            If m_ErrorSeverityDescription IsNot Nothing Then
                m_ErrorSeverityDescription = Encoding.UTF8.GetString(Convert.FromBase64String(m_ErrorSeverityDescription))
            End If
            If m_ErrorTypeDescription IsNot Nothing Then
                m_ErrorTypeDescription = Encoding.UTF8.GetString(Convert.FromBase64String(m_ErrorTypeDescription))
            End If
            If m_SubsystemName Is Nothing Then
                m_SubsystemName = String.Empty
            Else
                m_SubsystemName = Encoding.UTF8.GetString(Convert.FromBase64String(m_SubsystemName))
            End If
            If m_UserName Is Nothing Then
                m_UserName = String.Empty
            Else
                ' Having no setter, UserName on the receiving side gets its value only through
                ' this decode.
                m_UserName = Encoding.UTF8.GetString(Convert.FromBase64String(m_UserName))
            End If
            If m_Version Is Nothing Then
                m_Version = String.Empty
            Else
                m_Version = Encoding.UTF8.GetString(Convert.FromBase64String(m_Version))
            End If
            If m_CurrentSelectedWorkflowTabPath Is Nothing Then
                m_CurrentSelectedWorkflowTabPath = String.Empty
            Else
                m_CurrentSelectedWorkflowTabPath = Encoding.UTF8.GetString(Convert.FromBase64String(m_CurrentSelectedWorkflowTabPath))
            End If
            If m_CurrentControlName Is Nothing Then
                m_CurrentControlName = String.Empty
            Else
                m_CurrentControlName = Encoding.UTF8.GetString(Convert.FromBase64String(m_CurrentControlName))
            End If
            If m_LastAccessedUserControlForViewState Is Nothing Then
                m_LastAccessedUserControlForViewState = String.Empty
            Else
                m_LastAccessedUserControlForViewState = Encoding.UTF8.GetString(Convert.FromBase64String(m_LastAccessedUserControlForViewState))
            End If

            ' WorkflowValidations has no initializer, so a sender that never set it sends nothing.
            ' It still ends up as String.Empty here, like the members that do start empty.
            If m_WorkflowValidations Is Nothing Then
                m_WorkflowValidations = String.Empty
            Else
                m_WorkflowValidations = Encoding.UTF8.GetString(Convert.FromBase64String(m_WorkflowValidations))
            End If
        End Sub

#End Region ' Serialization Methods

#End If ' Not Silverlight

    End Class
End Namespace
