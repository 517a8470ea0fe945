' Records one rules engine log entry, with its client, rule, trigger, action, user, debug text and
' error category, severity and type, as an object that DataContract serialization carries. Each
' setter goes through the inherited SetFieldValue, passing the property name and True. The two
' description properties are computed through GetEnumName from the category and severity. Their
' results are cached in fields that are serialized but have no DataField. Serialization callbacks
' turn blank strings into Nothing before writing, then back into String.Empty after writing and
' after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
   <Serializable()>
   <Definition("RulesEngineClientLog object")>
   <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
   <DataTable("RulesEngine", "RulesEngineClientLog", "rulesengineclientlog_id", New String() {"rulesengineclientlog_id"})>
   Public Class RulesEngineClientLog
      Inherits InsTableObject

      <DataField("rulesengineclientlog_id"), DataMember(Name:="RulesEngineClientLogId", EmitDefaultValue:=False)>
      Private m_RulesEngineClientLogId As Integer

      <DataField("client_id"), DataMember(Name:="ClientId", EmitDefaultValue:=False)>
      Private m_ClientId As Integer

      <DataField("rule_xml_guid"), DataMember(Name:="RuleId", EmitDefaultValue:=False)>
      Private m_RuleId As String

      <DataField("rule_name"), DataMember(Name:="RuleName", EmitDefaultValue:=False)>
      Private m_RuleName As String

      <DataField("triggertype_id"), DataMember(Name:="TriggerTypeId", EmitDefaultValue:=False)>
      Private m_TriggerTypeId As Integer

      ''' <summary>
      ''' ActionId is a String even though its DataField name ends in _id like the Integer keys, and
      ''' the constructor does not initialize it.
      ''' </summary>
      <DataField("actiontype_id"), DataMember(Name:="ActionId", EmitDefaultValue:=False)>
      Private m_ActionId As String

      <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
      Private m_UsersId As Integer

      <DataField("debug_info"), DataMember(Name:="DebugInfo", EmitDefaultValue:=False)>
      Private m_DebugInfo As String

      <DataField("error_category"), DataMember(Name:="ErrorCategory", EmitDefaultValue:=False)>
      Private m_ErrorCategory As Integer

      ''' <summary>
      ''' This field has no DataField, so only the DataContract serializer carries it. It holds the
      ''' cached description and is written only if ErrorCategoryDescription was read before
      ''' serializing.
      ''' </summary>
      <DataMember(Name:="ErrorCategoryDescription", EmitDefaultValue:=False)>
      Private m_ErrorCategoryDescription As String

      <DataField("error_severity"), DataMember(Name:="ErrorSeverity", EmitDefaultValue:=False)>
      Private m_ErrorSeverity As Integer

      <DataMember(Name:="ErrorSeverityDescription", EmitDefaultValue:=False)>
      Private m_ErrorSeverityDescription As String

      <DataField("error_type"), DataMember(Name:="ErrorType", EmitDefaultValue:=False)>
      Private m_ErrorType As Integer

      ''' <summary>
      ''' Sets three strings to String.Empty so a new entry reads empty text instead of Nothing.
      ''' m_ActionId and both description fields stay Nothing, and 0 for m_ClientId matches the
      ''' Integer default. Deserialization skips this constructor, so OnDeserializedMethod repeats
      ''' the string defaults.
      ''' </summary>
      Public Sub New()
         m_ClientId = 0
         m_RuleId = String.Empty
         m_RuleName = String.Empty
         m_DebugInfo = String.Empty
      End Sub

      Public Property RulesEngineClientLogId As Integer
         Get
            Return m_RulesEngineClientLogId
         End Get
         Set(value As Integer)
            ' Setters hand the field and the property name to SetFieldValue instead of assigning
            ' it, and any new property should follow the same call.
            Me.SetFieldValue(m_RulesEngineClientLogId, value, "RulesEngineClientLogId", True)
         End Set
      End Property

      Public Property ClientId As Integer
         Get
            Return m_ClientId
         End Get
         Set(value As Integer)
            Me.SetFieldValue(m_ClientId, value, "ClientId", True)
         End Set
      End Property

      Public Property RuleId As String
         Get
            Return m_RuleId
         End Get
         Set(value As String)
            Me.SetFieldValue(m_RuleId, value, "RuleId", True)
         End Set
      End Property

      Public Property RuleName As String
         Get
            Return m_RuleName
         End Get
         Set(value As String)
            Me.SetFieldValue(m_RuleName, value, "RuleName", True)
         End Set
      End Property

      Public Property TriggerTypeId As Integer
         Get
            Return m_TriggerTypeId
         End Get
         Set(value As Integer)
            Me.SetFieldValue(m_TriggerTypeId, value, "TriggerTypeId", True)
         End Set
      End Property

      Public Property ActionId As String
         Get
            Return m_ActionId
         End Get
         Set(value As String)
            Me.SetFieldValue(m_ActionId, value, "ActionId", True)
         End Set
      End Property

      Public Property UsersId As Integer
         Get
            Return m_UsersId
         End Get
         Set(value As Integer)
            Me.SetFieldValue(m_UsersId, value, "UsersId", True)
         End Set
      End Property

      Public Property DebugInfo As String
         Get
            Return m_DebugInfo
         End Get
         Set(value As String)
            Me.SetFieldValue(m_DebugInfo, value, "DebugInfo", True)
         End Set
      End Property

      Public Property ErrorCategory As Integer
         Get
            Return m_ErrorCategory
         End Get
         Set(value As Integer)
            Me.SetFieldValue(m_ErrorCategory, value, "ErrorCategory", True)
         End Set
      End Property

      ''' <summary>
      ''' Built from ErrorCategory on first read and then cached, so a later change to ErrorCategory
      ''' does not refresh it. The lookup runs while the field is Nothing or String.Empty, which the
      ''' serialization callbacks leave in a description never read.
      ''' </summary>
      Public ReadOnly Property ErrorCategoryDescription As String
         Get
            If String.IsNullOrEmpty(m_ErrorCategoryDescription) Then
               m_ErrorCategoryDescription = Me.GetEnumName(GetType(Enums.ErrorLog.ErrorCategory), Me.ErrorCategory)
            End If
            Return m_ErrorCategoryDescription
         End Get
      End Property

      Public Property ErrorSeverity As Integer
         Get
            Return m_ErrorSeverity
         End Get
         Set(value As Integer)
            Me.SetFieldValue(m_ErrorSeverity, value, "ErrorSeverity", True)
         End Set
      End Property

      ''' <summary>
      ''' Uses the same lazy, cached lookup as ErrorCategoryDescription, but over ErrorSeverity. A
      ''' result of "Unknown" is cached too, so setting a defined ErrorSeverity afterwards still
      ''' reads "Unknown".
      ''' </summary>
      Public ReadOnly Property ErrorSeverityDescription As String
         Get
            If String.IsNullOrEmpty(m_ErrorSeverityDescription) Then
               m_ErrorSeverityDescription = Me.GetEnumName(GetType(Enums.ErrorLog.ErrorSeverity), Me.ErrorSeverity)
            End If
            Return m_ErrorSeverityDescription
         End Get
      End Property

      Public Property ErrorType As Integer
         Get
            Return m_ErrorType
         End Get
         Set(value As Integer)
            Me.SetFieldValue(m_ErrorType, value, "ErrorType", True)
         End Set
      End Property

      ''' <summary>
      ''' Returns the member name followed by the number in parentheses, for example "Name (2)" for
      ''' a defined value 2. For a value the enum does not define, it returns only "Unknown".
      ''' Enum.IsDefined throws ArgumentException when the enum's underlying type is not Integer, so
      ''' enumType must be Integer based.
      ''' </summary>
      Protected Function GetEnumName(ByVal enumType As Type, ByVal value As Integer) As String
         Dim enumName As String = "Unknown"
         If System.Enum.IsDefined(enumType, value) Then
            enumName = [Enum].GetName(enumType, value) & " (" & value & ")"
         End If
         Return enumName
      End Function

      ''' <summary>
      ''' Along with the four rule strings, the two cached descriptions are set to Nothing when
      ''' blank. A description never read is therefore left out, and the receiver computes its own
      ''' text on first read.
      ''' </summary>
      <OnSerializing>
      Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
         If String.IsNullOrWhiteSpace(m_RuleId) Then
            m_RuleId = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_RuleName) Then
            m_RuleName = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_ActionId) Then
            m_ActionId = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_DebugInfo) Then
            m_DebugInfo = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_ErrorCategoryDescription) Then
            m_ErrorCategoryDescription = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_ErrorSeverityDescription) Then
            m_ErrorSeverityDescription = Nothing
         End If
      End Sub

      ''' <summary>
      ''' Puts String.Empty back into every field the previous method cleared, so an unread
      ''' description still looks empty after serializing and is computed on the next read.
      ''' </summary>
      <OnSerialized>
      Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
         If m_RuleId Is Nothing Then
            m_RuleId = String.Empty
         End If

         If m_RuleName Is Nothing Then
            m_RuleName = String.Empty
         End If

         If m_ActionId Is Nothing Then
            m_ActionId = String.Empty
         End If

         If m_DebugInfo Is Nothing Then
            m_DebugInfo = String.Empty
         End If

         If m_ErrorCategoryDescription Is Nothing Then
            m_ErrorCategoryDescription = String.Empty
         End If

         If m_ErrorSeverityDescription Is Nothing Then
            m_ErrorSeverityDescription = String.Empty
         End If
      End Sub

      ''' <summary>
      ''' Absent members arrive as Nothing because the constructor is not run, and this pass gives
      ''' them String.Empty as New would. A description that was sent keeps the received text; it is
      ''' not rebuilt from the received ErrorCategory or ErrorSeverity.
      ''' </summary>
      <OnDeserialized>
      Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
         If m_RuleId Is Nothing Then
            m_RuleId = String.Empty
         End If

         If m_RuleName Is Nothing Then
            m_RuleName = String.Empty
         End If

         If m_ActionId Is Nothing Then
            m_ActionId = String.Empty
         End If

         If m_DebugInfo Is Nothing Then
            m_DebugInfo = String.Empty
         End If

         If m_ErrorCategoryDescription Is Nothing Then
            m_ErrorCategoryDescription = String.Empty
         End If

         If m_ErrorSeverityDescription Is Nothing Then
            m_ErrorSeverityDescription = String.Empty
         End If
      End Sub
   End Class
End Namespace
