' Holds one rules-engine log entry as a data-contract object whose fields are mapped to columns by
' DataField attributes and to message members by DataMember attributes, with rulesenginelog_id
' named as the key in the DataTable attribute. Every writable property hands its new value and its
' own name to the inherited SetFieldValue rather than assigning the field itself.
' ErrorCategoryDescription and ErrorSeverityDescription turn the stored integers into text through
' GetEnumName and keep the result in their own fields. Three serialization hooks share the string
' fields: OnSerializing turns blank strings into Nothing so EmitDefaultValue:=False leaves them
' out of the message, and OnSerialized and OnDeserialized turn Nothing back into String.Empty.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects
    <Serializable()> _
    <Definition("RulesEngineLog object")> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("RuleEngine", "RulesEngineLog", "rulesenginelog_id", New String() {"rulesenginelog_id"})> _
    Public Class RulesEngineLog
        Inherits InsPolicyDetailTableObject

        ''' <summary>
        ''' Zero is the default for an Integer, so with EmitDefaultValue:=False an entry whose id is
        ''' still 0 sends no RulesEngineLogId member at all; the same holds for UsersId,
        ''' ErrorCategory, ErrorSeverity and ErrorType.
        ''' </summary>
        <DataField("rulesenginelog_id")> _
        <DataMember(Name:="RulesEngineLogId", EmitDefaultValue:=False)> _
        Private m_RulesEngineLogId As Integer
        <DataField("policy_number")> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Private m_PolicyNumber As String = String.Empty
        <DataField("quote_number")> _
       <DataMember(Name:="QuoteNumber", EmitDefaultValue:=False)> _
       Private m_QuoteNumber As String = String.Empty
        ''' <summary>
        ''' The column is rule_xml_guid while the contract member and the property are named RuleId,
        ''' so code reading the table and code reading messages use different names for the same
        ''' value.
        ''' </summary>
        <DataField("rule_xml_guid")> _
        <DataMember(Name:="RuleId", EmitDefaultValue:=False)> _
        Private m_RuleId As String = String.Empty
        <DataField("rule_name")> _
        <DataMember(Name:="RuleName", EmitDefaultValue:=False)> _
        Private m_RuleName As String = String.Empty
        ''' <summary>
        ''' Unlike the string fields above, this one and the next two have no initializer, so on a
        ''' new instance LOBConditionId, TriggerId and ActionId return Nothing until a serialization
        ''' hook replaces that with String.Empty.
        ''' </summary>
        <DataField("lobcondition_id")> _
        <DataMember(Name:="LOBConditionId", EmitDefaultValue:=False)> _
        Private m_LOBConditionId As String
        <DataField("triggertype_id")> _
        <DataMember(Name:="TriggerId", EmitDefaultValue:=False)> _
        Private m_TriggerId As String
        <DataField("actiontype_id")> _
        <DataMember(Name:="ActionId", EmitDefaultValue:=False)> _
        Private m_ActionId As String
        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer
        <DataField("debug_info")> _
        <DataMember(Name:="DebugInfo", EmitDefaultValue:=False)> _
        Private m_DebugInfo As String = String.Empty
        <DataField("error_category")> _
        <DataMember(Name:="ErrorCategory", EmitDefaultValue:=False)> _
        Private m_ErrorCategory As Integer
        ''' <summary>
        ''' No DataField is attached, so the description travels in messages but has no column
        ''' mapping; it is filled by ErrorCategoryDescription, not read from the table.
        ''' </summary>
        <DataMember(Name:="ErrorCategoryDescription", EmitDefaultValue:=False)> _
        Private m_ErrorCategoryDescription As String
        <DataField("error_severity")> _
        <DataMember(Name:="ErrorSeverity", EmitDefaultValue:=False)> _
        Private m_ErrorSeverity As Integer
        <DataMember(Name:="ErrorSeverityDescription", EmitDefaultValue:=False)> _
        Private m_ErrorSeverityDescription As String
        <DataField("error_type")> _
        <DataMember(Name:="ErrorType", EmitDefaultValue:=False)> _
        Private m_ErrorType As Integer

        Public Property RulesEngineLogId() As Integer
            Get
                Return m_RulesEngineLogId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RulesEngineLogId, value, "RulesEngineLogId")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        Public Property QuoteNumber() As String
            Get
                Return m_QuoteNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_QuoteNumber, value, "QuoteNumber")
            End Set
        End Property

        Public Property RuleId() As String
            Get
                Return m_RuleId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RuleId, value, "RuleId")
            End Set
        End Property

        Public Property RuleName() As String
            Get
                Return m_RuleName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RuleName, value, "RuleName")
            End Set
        End Property

        Public Property LOBConditionId() As String
            Get
                Return m_LOBConditionId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LOBConditionId, value, "LOBConditionId")
            End Set
        End Property

        Public Property TriggerId() As String
            Get
                Return m_TriggerId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TriggerId, value, "TriggerId")
            End Set
        End Property

        Public Property ActionId() As String
            Get
                Return m_ActionId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ActionId, value, "ActionId")
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property DebugInfo() As String
            Get
                Return m_DebugInfo
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DebugInfo, value, "DebugInfo")
            End Set
        End Property

        Public Property ErrorCategory() As Integer
            Get
                Return m_ErrorCategory
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ErrorCategory, value, "ErrorCategory")
            End Set
        End Property

        ''' <summary>
        ''' The value is computed while the backing field is Nothing or String.Empty, which the
        ''' serialization hooks leave in a description never read. Any other value is returned
        ''' unchanged, so it reflects ErrorCategory as of the first read.
        ''' </summary>
        Public ReadOnly Property ErrorCategoryDescription() As String
            Get
                If String.IsNullOrEmpty(m_ErrorCategoryDescription) Then
                    ' A value the enum defines comes back as name and number, and anything else as
                    ' "Unknown"; both are non-empty, so the field is not recomputed on later
                    ' reads.
                    m_ErrorCategoryDescription = GetEnumName(GetType(Enums.ErrorLog.ErrorCategory), ErrorCategory)
                End If
                Return m_ErrorCategoryDescription
            End Get
        End Property

        Public Property ErrorSeverity() As Integer
            Get
                Return m_ErrorSeverity
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ErrorSeverity, value, "ErrorSeverity")
            End Set
        End Property

        ''' <summary>
        ''' Works the same way as ErrorCategoryDescription, caching its first result from
        ''' ErrorSeverity, so a later change to ErrorSeverity does not alter text that was already
        ''' read.
        ''' </summary>
        Public ReadOnly Property ErrorSeverityDescription() As String
            Get
                If String.IsNullOrEmpty(m_ErrorSeverityDescription) Then
                    m_ErrorSeverityDescription = GetEnumName(GetType(Enums.ErrorLog.ErrorSeverity), ErrorSeverity)
                End If
                Return m_ErrorSeverityDescription
            End Get
        End Property

        Public Property ErrorType() As Integer
            Get
                Return m_ErrorType
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ErrorType, value, "ErrorType")
            End Set
        End Property

        ''' <summary>
        ''' Builds the display text for an integer held in an enum-typed column. For a hypothetical
        ''' member Foo = 3, a value of 3 gives "Foo (3)"; a value the enum does not define gives
        ''' "Unknown" without the number. Enum.IsDefined requires enumType to be an enum type, so
        ''' passing any other Type throws there.
        ''' </summary>
        Protected Function GetEnumName(ByVal enumType As Type, value As Integer) As String
            Dim strDescription As String = "Unknown"
            If ([Enum].IsDefined(enumType, value)) Then
                strDescription = [Enum].GetName(enumType, value) & " (" & value & ")"
            End If
            Return strDescription
        End Function

#Region " Serialization Methods "

        ''' <summary>
        ''' Runs before each serialization pass. A string that is Nothing, empty or whitespace only
        ''' becomes Nothing, which EmitDefaultValue:=False omits from the message;
        ''' OnSerializedMethod then sets it to String.Empty, so a value such as "  " is replaced on
        ''' the sending object as well and never comes back.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_QuoteNumber) Then
                m_QuoteNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_RuleId) Then
                m_RuleId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_RuleName) Then
                m_RuleName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LOBConditionId) Then
                m_LOBConditionId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TriggerId) Then
                m_TriggerId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ActionId) Then
                m_ActionId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DebugInfo) Then
                m_DebugInfo = Nothing
            End If
            ' A description that was never read is still empty here and is omitted; one already
            ' read is sent as text, and the receiver keeps that text as its cached value rather
            ' than deriving its own.
            If String.IsNullOrWhiteSpace(m_ErrorCategoryDescription) Then
                m_ErrorCategoryDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ErrorSeverityDescription) Then
                m_ErrorSeverityDescription = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after each serialization pass and undoes OnSerializingMethod by giving every string
        ''' field that is Nothing the value String.Empty, so the object can keep being used after it
        ''' was sent.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_QuoteNumber Is Nothing Then
                m_QuoteNumber = String.Empty
            End If
            If m_RuleId Is Nothing Then
                m_RuleId = String.Empty
            End If
            If m_RuleName Is Nothing Then
                m_RuleName = String.Empty
            End If
            If m_LOBConditionId Is Nothing Then
                m_LOBConditionId = String.Empty
            End If
            If m_TriggerId Is Nothing Then
                m_TriggerId = String.Empty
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
        ''' Members omitted from the message arrive as Nothing. They are reset here so the
        ''' properties return String.Empty instead; the two description properties derive their
        ''' text from ErrorCategory and ErrorSeverity when first read.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The data contract serializer creates the instance without running field
            ' initializers, so without these checks even PolicyNumber and the other initialized
            ' fields could be left as Nothing.
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_QuoteNumber Is Nothing Then
                m_QuoteNumber = String.Empty
            End If
            If m_RuleId Is Nothing Then
                m_RuleId = String.Empty
            End If
            If m_RuleName Is Nothing Then
                m_RuleName = String.Empty
            End If
            If m_LOBConditionId Is Nothing Then
                m_LOBConditionId = String.Empty
            End If
            If m_TriggerId Is Nothing Then
                m_TriggerId = String.Empty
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

#End Region

    End Class
End Namespace
