Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces.Web
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Objects

Namespace Objects.Web
    ''' <summary>
    ''' A web-screen trigger configuration. It is read from a WebTrigger XML element, written back
    ''' through ToXElement, and sent over the wire through DataContract members. The string members
    ''' are kept non-Nothing in memory and are sent as Nothing when blank. Compare turns two
    ''' versions into change-history entries.
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Enums.Web.WebTriggerType))>
    <KnownType(GetType(WebAttribute))>
    Public Class WebTrigger
        Inherits Composer.Objects.ComponentBase
        Implements IAccessRuleAuthorityOrSystemSetting

        ''' <summary>
        ''' Builds the trigger from one element in a fixed order: scalar attributes go into
        ''' properties first, then the attribute dictionary is loaded, and the field alias comes
        ''' last, because the alias search reads that dictionary. The element must not be Nothing,
        ''' since the first attribute read dereferences it. Attributes this constructor does not
        ''' know are ignored here and reach the object only through the dictionary.
        ''' </summary>
        Public Sub New(ByVal xElement As XElement)
            ' Chains to the parameterless constructor so the field initializers run first: empty
            ' strings, and DataModelObjectId = 1. The later steps rely on those defaults when
            ' attributes are missing.
            Me.New

            ' A missing Title attribute hands Nothing to the setter. The id-list strings further
            ' down are handled differently: they are assigned only when the attribute is
            ' non-empty, so they keep their String.Empty default.
            Me.Title = xElement.@Title
            ' Read as text first so TryParse decides the value. For example, "42" gives 42, while
            ' "4.2" or "abc" fails and gives 0.
            Dim strWebTriggerId As String = xElement.@WebTriggerId
            ' Passing a property ByRef makes VB copy the TryParse result back through the setter
            ' whether or not parsing succeeds, so a missing or non-numeric WebTriggerId sets 0.
            ' Every Integer.TryParse, Boolean.TryParse and Enum.TryParse below that targets a
            ' property works the same way: on failure it stores 0, False or the enum's zero value,
            ' never the previous value.
            Integer.TryParse(strWebTriggerId, Me.WebTriggerId)

            ' When the attribute is absent, the list is not touched at all, so the field stays
            ' Nothing until the getter first runs and creates an empty list.
            Dim webTriggerActivationEvents As String = xElement.@ActivationEvents

            If webTriggerActivationEvents IsNot Nothing Then
                ' Accepts a brace-wrapped, comma-separated list. For example, "{Load, Save }"
                ' gives "Load" and "Save". An empty attribute still yields one empty entry,
                ' because Split on "" returns a single element. Events are appended to the list
                ' that the getter has just created.
                webTriggerActivationEvents = webTriggerActivationEvents.Replace("{", String.Empty).Replace("}", String.Empty)
                Dim activationEvents As String() = webTriggerActivationEvents.Split(New Char() {","c})

                For Each activationEvent As String In activationEvents
                    ' Empty entries survive trimming and duplicates are not removed. For example,
                    ' "{A,,A}" adds "A", "" and "A" in that order. Later code compares these lists
                    ' entry by entry, so the stored order matters.
                    Me.ActivationEvents.Add(activationEvent.Trim)
                Next
            End If

            ' Parsed by the same rules as the activation events: braces are stripped, the text is
            ' split on commas, and each entry is trimmed. So "{}" adds one empty string, and
            ' "Save" without braces adds "Save".
            Dim webTriggerDeactivationEvents As String = xElement.@DeactivationEvents

            If webTriggerDeactivationEvents IsNot Nothing Then
                webTriggerDeactivationEvents = webTriggerDeactivationEvents.Replace("{", String.Empty).Replace("}", String.Empty)
                Dim deactivationEvents As String() = webTriggerDeactivationEvents.Split(New Char() {","c})

                For Each deactivationEvent As String In deactivationEvents
                    ' Appends to the list the getter has just created, so after this loop the
                    ' field is never Nothing when the attribute was present.
                    Me.DeactivationEvents.Add(deactivationEvent.Trim)
                Next
            End If

            ' This local is reused below as a scratch holder for several other string attributes,
            ' so after this point its name says nothing about the value it holds.
            Dim webTriggerAccessRule As String = xElement.@AccessRule
            ' Starts at the enum's zero value. It is read only after TryParse succeeds, so that
            ' starting value never reaches AccessRule.
            Dim ruleType As Enums.AccessRules.RuleType

            ' -1 marks "no access rule" when the attribute is absent or is not a RuleType.
            ' Enum.TryParse also accepts numeric text, so "3" is stored as 3 even without a
            ' matching member.
            If Not String.IsNullOrEmpty(webTriggerAccessRule) AndAlso [Enum].TryParse(webTriggerAccessRule, ruleType) Then
                ' A successful parse of the zero member, or of the text "0", stores 0. That is
                ' distinct from the -1 used for no rule, and it is also the value DataContract
                ' leaves out of the payload.
                Me.AccessRule = Convert.ToInt32(ruleType)
            Else
                ' -1 is non-zero, so DataContract serialization still emits it, and
                ' UpdateWebAttributesForObjectProperties writes it as "-1". The constructor's
                ' Enum.TryParse reads that text back as -1.
                Me.AccessRule = -1
            End If

            Dim strWebTriggerType As String = xElement.@WebTriggerType
            ' Name or number. Case must match, and an unknown value leaves the enum's zero value.
            [Enum].TryParse(strWebTriggerType, Me.WebTriggerType)

            ' DataModelObjectId is parsed into a local instead of passing the property ByRef. When
            ' the attribute is missing or not numeric, TryParse yields 0, and VB would copy that 0
            ' back through the setter. The default of 1 would then be lost.
            Dim objectId As Integer = 0
            ' A present numeric attribute always wins, so DataModelObjectId="0" stores 0 and
            ' DataModelObjectId="-5" stores -5. A missing or non-numeric attribute keeps 1.
            If Integer.TryParse(xElement.@DataModelObjectId, objectId) Then
                Me.DataModelObjectId = objectId
            End If

            ' The attribute holds a product name, not a number, so GetThirdPartyTypeId resolves
            ' it. When the attribute is absent, ThirdPartyTypeId keeps 0.
            webTriggerAccessRule = xElement.@ThirdPartyTypeId
            ' Any text that no enum in GetThirdPartyTypeId accepts resolves to 0, the same value a
            ' missing attribute leaves. Afterwards the two cases cannot be told apart.
            If Not String.IsNullOrEmpty(webTriggerAccessRule) Then
                Me.ThirdPartyTypeId = GetThirdPartyTypeId(webTriggerAccessRule)
            End If

            ' Added loading of ThirdPartyRulesId
            Dim strRulesId As String = xElement.@RulesId
            ' Unlike ThirdPartyTypeId, this attribute is read as a plain number and no name lookup
            ' is tried. So a product name here stores 0.
            Integer.TryParse(strRulesId, Me.RulesId)

            Dim strSambaSafetyViolationHistoryPeriodTypeId As String = xElement.@SambaSafetyViolationHistoryPeriodTypeId
            ' Parsed as a plain integer, like RulesId. No enum name is accepted here.
            Integer.TryParse(strSambaSafetyViolationHistoryPeriodTypeId, Me.SambaSafetyViolationHistoryPeriodTypeId)

            ' A batch order indicator needs to be set for web triggers
            Dim strBatchOrder As String = xElement.@BatchOrder
            ' Boolean.TryParse accepts "True" and "False" in any letter case, with surrounding
            ' spaces. "1" or "yes" fails and stores False.
            Boolean.TryParse(strBatchOrder, Me.BatchOrder)

            ' Separate fields are needed for the Relationship Type Id, Exclude Type Id,
            '			  Exclude Type Id, and Name Address Source Id
            webTriggerAccessRule = xElement.@RelationshipTypeIds
            ' The raw text is stored exactly as written, for example "1, 2,x". It is parsed only
            ' when RelationshipTypeIdList is read, so bad entries are dropped at that point, not
            ' here.
            If Not String.IsNullOrEmpty(webTriggerAccessRule) Then
                Me.RelationshipTypeIds = webTriggerAccessRule
            End If

            webTriggerAccessRule = xElement.@DriverExcludeTypeIds
            ' When the attribute is empty or missing, the String.Empty default stays, so
            ' DriverExcludeTypeIdList then returns an empty list instead of throwing.
            If Not String.IsNullOrEmpty(webTriggerAccessRule) Then
                Me.DriverExcludeTypeIds = webTriggerAccessRule
            End If

            webTriggerAccessRule = xElement.@OperatorExcludeTypeIds
            ' Same handling as the other id strings: the raw text is kept, and
            ' OperatorExcludeTypeIdList does the parsing on each read.
            If Not String.IsNullOrEmpty(webTriggerAccessRule) Then
                Me.OperatorExcludeTypeIds = webTriggerAccessRule
            End If

            Dim strMinSubjectAge As String = xElement.@MinSubjectAge
            ' A missing age stores 0. The minimum and maximum are read independently of each
            ' other, and this constructor applies no range to either one.
            Integer.TryParse(strMinSubjectAge, Me.MinSubjectAge)

            Dim strMaxSubjectAge As String = xElement.@MaxSubjectAge
            Integer.TryParse(strMaxSubjectAge, Me.MaxSubjectAge)

            Dim strAdditionalDriverDiscovery As String = xElement.@AdditionalDriverDiscoverySearch
            ' Each flag from here on is read by itself. A flag does not depend on any other
            ' attribute, and its attribute order in the element does not matter.
            Boolean.TryParse(strAdditionalDriverDiscovery, Me.AdditionalDriverDiscoverySearch)

            Dim strADDOnly As String = xElement.@ADDOnlySearch
            Boolean.TryParse(strADDOnly, Me.ADDOnlySearch)

            webTriggerAccessRule = xElement.@LicenseStatusIds
            ' Stored as raw comma-separated text, like the other id strings. LicenseStatusIdList
            ' parses it and drops any non-numeric entries.
            If Not String.IsNullOrEmpty(webTriggerAccessRule) Then
                Me.LicenseStatusIds = webTriggerAccessRule
            End If

            webTriggerAccessRule = xElement.@NameAddressSourceIds
            If Not String.IsNullOrEmpty(webTriggerAccessRule) Then
                ' The empty-string default stays when the attribute is blank, so
                ' NameAddressSourceIdList is still safe to read.
                Me.NameAddressSourceIds = webTriggerAccessRule
            End If

            ' WebTabName has no initializer, so when this attribute is missing or empty the
            ' property stays Nothing. This differs from the id strings above, which default to
            ' String.Empty.
            webTriggerAccessRule = xElement.@WebTabName
            If Not String.IsNullOrEmpty(webTriggerAccessRule) Then
                Me.WebTabName = webTriggerAccessRule
            End If

            Dim strIncludeCurrentCarrier As String = xElement.@IncludeCurrentCarrier
            ' These flags also go through their setters here, so each assignment runs the same
            ' SetFieldValue call that a later caller's change would run.
            Boolean.TryParse(strIncludeCurrentCarrier, Me.IncludeCurrentCarrier)

            Dim strIncludeCarfax As String = xElement.@IncludeCarFax
            Boolean.TryParse(strIncludeCarfax, Me.IncludeCarFax)

            Dim strDisplayMessages As String = xElement.@DisplayMessages
            Boolean.TryParse(strDisplayMessages, Me.DisplayMessages)

            Dim strIgnoreErrorsAndWarnings As String = xElement.@IgnoreErrorsAndWarnings
            Boolean.TryParse(strIgnoreErrorsAndWarnings, Me.IgnoreErrorsAndWarnings)

            Dim strStopNavigationOnError As String = xElement.@StopNavigationOnError
            Boolean.TryParse(strStopNavigationOnError, Me.StopNavigationOnError)

            Dim strTotalDriverPoints As String = xElement.@TotalDriverPoints
            Boolean.TryParse(strTotalDriverPoints, Me.TotalDriverPoints)

            Dim strTotalAveragePolicyPoints As String = xElement.@TotalAveragePolicyPoints
            Boolean.TryParse(strTotalAveragePolicyPoints, Me.TotalAveragePolicyPoints)

            ' Convert.ToString on a String returns it unchanged, so a missing attribute leaves
            ' these members Nothing, unlike the fields that start as empty strings.
            Me.SystemSettingParentPath = Convert.ToString(xElement.@SystemSettingParentPath)

            Me.SystemSettingValueName = Convert.ToString(xElement.@SystemSettingValueName)
            Me.InterfaceTypeName = Convert.ToString(xElement.@InterfaceTypeName)

            Me.AuthorityGroup = Convert.ToString(xElement.@AuthorityGroup)
            Me.AuthorityName = Convert.ToString(xElement.@AuthorityName)

            Me.ExcludeForAgencyGroups = Convert.ToString(xElement.@ExcludeForAgencyGroups)

            ' A new dictionary replaces the Nothing left by the parameterless constructor. Load is
            ' given the whole element, so it can see the same names already parsed into properties
            ' above. The alias search below separates them by name.
            Me.Attributes = New WebAttributeDictionary
            Me.Attributes.Load(xElement, Nothing)

            ' The field alias is whichever loaded attribute is not in ExcludedWebAttributes. If
            ' none is, FieldAliasName and FieldAliasValue keep their empty-string defaults.
            Dim fieldAliasAttribute As WebAttribute = Me.GetFieldAliasWebAttribute()

            If fieldAliasAttribute IsNot Nothing Then
                Me.FieldAliasName = fieldAliasAttribute.Name
                ' The attribute value is stored through ToString, so FieldAliasValue always holds
                ' text, whatever type the attribute value has.
                Me.FieldAliasValue = fieldAliasAttribute.Value.ToString
            End If
        End Sub

        ''' <summary>
        ''' This is the target of the XElement constructor's chain call, and it is also the path for
        ''' building a trigger in code. Only the field initializers run here, so Attributes stays
        ''' Nothing and the event lists are created later by their getters.
        ''' </summary>
        Public Sub New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' The base class identifies the component through ComponentId, which is WebTriggerId under
        ''' another name. Setting either one changes both.
        ''' </summary>
        Public Overrides Property ComponentId() As Integer
            Get
                ' Reads through WebTriggerId, so ComponentId and WebTriggerId always return the
                ' same number.
                Return WebTriggerId
            End Get
            Set(ByVal value As Integer)
                ' Goes through the WebTriggerId setter, so the same SetFieldValue2 call runs
                ' whichever name the caller sets.
                WebTriggerId = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class reads the field outside its property. Compare, the XML output and
        ''' the attribute dictionary all ignore it, so it travels only through DataContract
        ''' serialization.
        ''' </summary>
        <DataMember(Name:="CheckInNum", EmitDefaultValue:=False)>
        <Attributes.DataField("checkin_num")>
        Protected m_CheckInNum As Integer
        <Attributes.InternalProperty()>
        Public Overrides Property CheckInNum() As Integer
            Get
                Return m_CheckInNum
            End Get
            Set(ByVal value As Integer)
                ' CheckInNum and WebTriggerId are the only setters in this class that call
                ' SetFieldValue2 instead of SetFieldValue.
                SetFieldValue2(m_CheckInNum, value, "CheckInNum", True)
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue:=False leaves a zero id out of the payload. The receiver then has 0
        ''' anyway, because DataContract deserialization runs no initializers.
        ''' </summary>
        <DataMember(Name:="WebTriggerId", EmitDefaultValue:=False)>
        <Attributes.DataField("webtrigger_id")>
        Protected m_WebTriggerId As Integer
        <Attributes.InternalProperty()>
        Public Property WebTriggerId() As Integer
            Get
                Return m_WebTriggerId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_WebTriggerId, value, "WebTriggerId", True)
            End Set
        End Property

        ''' <summary>
        ''' A blank title is sent as Nothing and put back as String.Empty afterwards. Compare treats
        ''' an older version whose title is empty as a newly created trigger.
        ''' </summary>
        <DataMember(Name:="Title", EmitDefaultValue:=False)>
        <Attributes.DataField("title")>
        Protected m_Title As String = String.Empty
        Public Property Title() As String
            Get
                Return m_Title
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Title, value, "Title", True)
            End Set
        End Property

        ''' <summary>
        ''' There is no initializer, because the getter creates the list lazily. A Nothing list is
        ''' left out of the payload, but an empty list is still emitted, since
        ''' EmitDefaultValue:=False skips only Nothing for a reference type.
        ''' </summary>
        <DataMember(Name:="ActivationEvents", EmitDefaultValue:=False)>
        Protected m_ActivationEvents As List(Of String)
        ''' <summary>
        ''' Never returns Nothing. Reading the property creates the list, so callers can Add without
        ''' checking first.
        ''' </summary>
        Public Property ActivationEvents() As List(Of String)
            Get
                ' The list is created by writing the field directly, so this first read bypasses
                ' SetFieldValue. Reading the property therefore changes the object's state without
                ' going through its setter.
                If Me.m_ActivationEvents Is Nothing Then
                    m_ActivationEvents = New List(Of String)
                End If
                Return m_ActivationEvents
            End Get
            Set(value As List(Of String))
                ' Assigning Nothing is accepted. The next read of the property replaces it with a
                ' new empty list.
                SetFieldValue(m_ActivationEvents, value, "ActivationEvents", True)
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation and the same serialization behaviour as ActivationEvents.
        ''' </summary>
        <DataMember(Name:="DeactivationEvents", EmitDefaultValue:=False)>
        Protected m_DeactivationEvents As List(Of String)
        Public Property DeactivationEvents() As List(Of String)
            Get
                If Me.m_DeactivationEvents Is Nothing Then
                    m_DeactivationEvents = New List(Of String)
                End If
                Return m_DeactivationEvents
            End Get
            Set(value As List(Of String))
                SetFieldValue(m_DeactivationEvents, value, "DeactivationEvents", True)
            End Set
        End Property

        ''' <summary>
        ''' A zero-valued type is left out of the payload. The enum is listed as a KnownType on the
        ''' class.
        ''' </summary>
        <DataMember(Name:="WebTriggerType", EmitDefaultValue:=False)>
        <Attributes.DataField("webtriggertype_id")>
        Protected m_WebTriggerType As Enums.Web.WebTriggerType
        Public Property WebTriggerType() As Enums.Web.WebTriggerType
            Get
                Return m_WebTriggerType
            End Get
            Set(ByVal value As Enums.Web.WebTriggerType)
                SetFieldValue(m_WebTriggerType, value, "WebTriggerType", True)
            End Set
        End Property

        ''' <summary>
        ''' -1 means no rule, as the XElement constructor sets it. Zero is left out of the payload,
        ''' but -1 is not.
        ''' </summary>
        <DataMember(Name:="AccessRule", EmitDefaultValue:=False)>
        <Attributes.DataField("accessruletype_id")>
        Protected m_AccessRule As Integer
        Public Property AccessRule() As Integer
            Get
                Return m_AccessRule
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AccessRule, value, "AccessRule", True)
            End Set
        End Property

        ''' <summary>
        ''' The whole dictionary is one DataMember, and WebAttribute is listed as a KnownType on the
        ''' class.
        ''' </summary>
        <DataMember(Name:="Attributes", EmitDefaultValue:=False)>
        Protected m_Attributes As WebAttributeDictionary
        ''' <summary>
        ''' Unlike the event lists, this getter does not create a dictionary. It returns Nothing
        ''' until one is assigned or deserialized, which is why Children reads it with ?.
        ''' </summary>
        Public Property Attributes() As WebAttributeDictionary
            Get
                Return m_Attributes
            End Get
            Set(ByVal value As WebAttributeDictionary)
                ' This is the only SetFieldValue call in the class that passes False as its last
                ' argument.
                SetFieldValue(m_Attributes, value, "Attributes", False)
            End Set
        End Property

        ''' <summary>
        ''' Set from the alias attribute found in Attributes, or set directly. ToXElement's composer
        ''' mode writes the alias under this text as the attribute name.
        ''' </summary>
        <DataMember(Name:="FieldAliasName", EmitDefaultValue:=False)>
        <Attributes.DataField("field_alias_name")>
        Protected m_FieldAliasName As String = String.Empty
        Public Property FieldAliasName As String
            Get
                Return m_FieldAliasName
            End Get
            Set(value As String)
                SetFieldValue(m_FieldAliasName, value, "FieldAliasName", True)
            End Set
        End Property

        ''' <summary>
        ''' Always held as text, because the constructor takes the alias attribute's value through
        ''' ToString.
        ''' </summary>
        <DataMember(Name:="FieldAliasValue", EmitDefaultValue:=False)>
        <Attributes.DataField("field_alias_value")>
        Protected m_FieldAliasValue As String = String.Empty
        Public Property FieldAliasValue As String
            Get
                Return m_FieldAliasValue
            End Get
            Set(value As String)
                SetFieldValue(m_FieldAliasValue, value, "FieldAliasValue", True)
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue:=False omits only 0, not the declared default of 1.
        ''' ComponentModel.DefaultValue has no effect on DataContract serialization.
        ''' </summary>
        <DataMember(Name:="DataModelObjectId", EmitDefaultValue:=False)>
        <ComponentModel.DefaultValue(1)>
        <Attributes.DataField("datamodelobject_id")>
        Protected m_DataModelObjectId As Integer = 1
        ''' <summary>
        ''' Field and property both carry DefaultValue(1), matching the field initializer, but only
        ''' the initializer and the constructor's parse actually produce a value.
        ''' </summary>
        <ComponentModel.DefaultValue(1)>
        Public Property DataModelObjectId As Integer
            Get
                Return m_DataModelObjectId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DataModelObjectId, value, "DataModelObjectId", True)
            End Set
        End Property

        ''' <summary>
        ''' Values from all the enums tried by GetThirdPartyTypeId share this one integer, so the
        ''' number alone does not show which enum produced it.
        ''' </summary>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        <Attributes.DataField("thirdpartytype_id")>
        Protected m_ThirdPartyTypeId As Integer
        Public Property ThirdPartyTypeId As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Read from the RulesId attribute as a plain number. A missing value is 0, which is also
        ''' left out of the payload.
        ''' </summary>
        <DataMember(Name:="RulesId", EmitDefaultValue:=False)>
        <Attributes.DataField("rules_id")>
        Protected m_RulesId As Integer
        Public Property RulesId As Integer
            Get
                Return m_RulesId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RulesId, value, "RulesId", True)
            End Set
        End Property

        <DataMember(Name:="SambaSafetyViolationHistoryPeriodTypeId", EmitDefaultValue:=False)>
        <Attributes.DataField("sambasafetyviolationhistoryperiodType_id")>
        Protected m_SambaSafetyViolationHistoryPeriodTypeId As Integer
        Public Property SambaSafetyViolationHistoryPeriodTypeId As Integer
            Get
                Return m_SambaSafetyViolationHistoryPeriodTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SambaSafetyViolationHistoryPeriodTypeId, value, "SambaSafetyViolationHistoryPeriodTypeId", True)
            End Set
        End Property

        ' A batch order indicator needs to be set for web triggers
        <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)>
        <Attributes.DataField("batch_order")>
        Protected m_BatchOrder As Boolean
        ''' <summary>
        ''' Compare reports a change in this flag as "True" or "False", the Boolean's text form.
        ''' </summary>
        Public Property BatchOrder As Boolean
            Get
                Return m_BatchOrder
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BatchOrder, value, "BatchOrder", True)
            End Set
        End Property

        ''' <summary>
        ''' Parses the comma-separated ids, skipping anything non-numeric. Surrounding spaces are
        ''' allowed and duplicates are kept. For example, "1, 2,x,,2" gives {1, 2, 2}, and "" gives
        ''' an empty list. A new list is built on every read, so changing it does not change
        ''' RelationshipTypeIds. The other IdList properties follow the same rules.
        ''' </summary>
        Public ReadOnly Property RelationshipTypeIdList As List(Of Integer)
            Get
                ' The string must not be Nothing. The empty-string default, OnSerialized and
                ' OnDeserialized keep it that way.
                Dim idArray As String() = Me.RelationshipTypeIds.Split(","c)
                Dim resultList As New List(Of Integer)

                For Each id As String In idArray
                    Dim relationshipTypeId As Integer

                    ' Integer.TryParse allows a leading sign and surrounding spaces, so " -3"
                    ' gives -3 and "+4" gives 4. A value that overflows Integer, such as
                    ' "99999999999", is skipped like any other bad entry.
                    If Integer.TryParse(id, relationshipTypeId) Then
                        resultList.Add(relationshipTypeId)
                    End If
                Next

                Return resultList
            End Get
        End Property

        ''' <summary>
        ''' Raw text behind RelationshipTypeIdList. Compare and the XML writers use this text, not
        ''' the parsed ids.
        ''' </summary>
        <DataMember(Name:="RelationshipTypeIds", EmitDefaultValue:=False)>
        <Attributes.DataField("relationshiptype_ids")>
        Protected m_RelationshipTypeIds As String = String.Empty
        Public Property RelationshipTypeIds As String
            Get
                Return m_RelationshipTypeIds
            End Get
            Set(value As String)
                SetFieldValue(m_RelationshipTypeIds, value, "RelationshipTypeIds", True)
            End Set
        End Property

        ''' <summary>
        ''' Same parsing rules as RelationshipTypeIdList, applied to DriverExcludeTypeIds. The
        ''' string must not be Nothing when this is read, or Split throws.
        ''' </summary>
        Public ReadOnly Property DriverExcludeTypeIdList As List(Of Integer)
            Get
                Dim idArray As String() = Me.DriverExcludeTypeIds.Split(","c)
                Dim resultList As New List(Of Integer)

                For Each id As String In idArray
                    Dim driverExcludeTypeId As Integer

                    If Integer.TryParse(id, driverExcludeTypeId) Then
                        resultList.Add(driverExcludeTypeId)
                    End If
                Next

                Return resultList
            End Get
        End Property

        ''' <summary>
        ''' Raw comma-separated text behind DriverExcludeTypeIdList. Blank values are sent as
        ''' Nothing and are put back to String.Empty by the serialization callbacks.
        ''' </summary>
        <DataMember(Name:="DriverExcludeTypeIds", EmitDefaultValue:=False)>
        <Attributes.DataField("driverexcludetype_ids")>
        Protected m_DriverExcludeTypeIds As String = String.Empty
        Public Property DriverExcludeTypeIds As String
            Get
                Return m_DriverExcludeTypeIds
            End Get
            Set(value As String)
                SetFieldValue(m_DriverExcludeTypeIds, value, "DriverExcludeTypeIds", True)
            End Set
        End Property

        ''' <summary>
        ''' Same parsing rules as RelationshipTypeIdList, applied to OperatorExcludeTypeIds. Again,
        ''' the string must be non-Nothing when this is read.
        ''' </summary>
        Public ReadOnly Property OperatorExcludeTypeIdList As List(Of Integer)
            Get
                Dim idArray As String() = OperatorExcludeTypeIds.Split(","c)
                Dim resultList As New List(Of Integer)

                For Each id As String In idArray
                    Dim operatorExcludeTypeId As Integer

                    If Integer.TryParse(id, operatorExcludeTypeId) Then
                        resultList.Add(operatorExcludeTypeId)
                    End If
                Next

                Return resultList
            End Get
        End Property

        ''' <summary>
        ''' Raw text behind OperatorExcludeTypeIdList, with the same blank-to-Nothing handling
        ''' around serialization.
        ''' </summary>
        <DataMember(Name:="OperatorExcludeTypeIds", EmitDefaultValue:=False)>
        <Attributes.DataField("operatorexcludetype_ids")>
        Protected m_OperatorExcludeTypeIds As String = String.Empty
        Public Property OperatorExcludeTypeIds As String
            Get
                Return m_OperatorExcludeTypeIds
            End Get
            Set(value As String)
                SetFieldValue(m_OperatorExcludeTypeIds, value, "OperatorExcludeTypeIds", True)
            End Set
        End Property

        ''' <summary>
        ''' Same parsing rules as the other IdList properties. For example, "7,7" gives {7, 7},
        ''' because duplicates are kept.
        ''' </summary>
        Public ReadOnly Property NameAddressSourceIdList As List(Of Integer)
            Get
                Dim idArray As String() = NameAddressSourceIds.Split(","c)
                Dim resultList As New List(Of Integer)

                For Each id As String In idArray
                    Dim nameAddressSourceId As Integer

                    If Integer.TryParse(id, nameAddressSourceId) Then
                        resultList.Add(nameAddressSourceId)
                    End If
                Next

                Return resultList
            End Get
        End Property

        ''' <summary>
        ''' Raw text behind NameAddressSourceIdList, blanked for serialization and restored to
        ''' String.Empty like the other id strings.
        ''' </summary>
        <DataMember(Name:="NameAddressSourceIds", EmitDefaultValue:=False)>
        <Attributes.DataField("nameaddresssource_ids")>
        Protected m_NameAddressSourceIds As String = String.Empty
        Public Property NameAddressSourceIds As String
            Get
                Return m_NameAddressSourceIds
            End Get
            Set(value As String)
                SetFieldValue(m_NameAddressSourceIds, value, "NameAddressSourceIds", True)
            End Set
        End Property

        ' The following fields are needed for web triggers because they should no longer be accessed cross app
        <DataMember(Name:="MinSubjectAge", EmitDefaultValue:=False)>
        <Attributes.DataField("min_subject_age")>
        Protected m_MinSubjectAge As Integer
        ''' <summary>
        ''' Loaded as an integer from MinSubjectAge. 0 is both the missing-attribute value and the
        ''' value left out of the payload.
        ''' </summary>
        Public Property MinSubjectAge As Integer
            Get
                Return m_MinSubjectAge
            End Get
            Set(value As Integer)
                SetFieldValue(m_MinSubjectAge, value, "MinSubjectAge", True)
            End Set
        End Property

        <DataMember(Name:="MaxSubjectAge", EmitDefaultValue:=False)>
        <Attributes.DataField("max_subject_age")>
        Protected m_MaxSubjectAge As Integer
        ''' <summary>
        ''' Loaded as an integer from MaxSubjectAge, with the same 0 default and the same payload
        ''' omission.
        ''' </summary>
        Public Property MaxSubjectAge As Integer
            Get
                Return m_MaxSubjectAge
            End Get
            Set(value As Integer)
                SetFieldValue(m_MaxSubjectAge, value, "MaxSubjectAge", True)
            End Set
        End Property

        <DataMember(Name:="AdditionalDriverDiscoverySearch", EmitDefaultValue:=False)>
        <Attributes.DataField("additional_driver_discovery_search")>
        Protected m_AdditionalDriverDiscoverySearch As Boolean
        ''' <summary>
        ''' False is both the missing-attribute value and the value left out of the payload, so a
        ''' False flag and an absent flag look the same on the wire.
        ''' </summary>
        Public Property AdditionalDriverDiscoverySearch As Boolean
            Get
                Return m_AdditionalDriverDiscoverySearch
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AdditionalDriverDiscoverySearch, value, "AdditionalDriverDiscoverySearch", True)
            End Set
        End Property

        <DataMember(Name:="ADDOnlySearch", EmitDefaultValue:=False)>
        <Attributes.DataField("add_only_search")>
        Protected m_ADDOnlySearch As Boolean
        Public Property ADDOnlySearch As Boolean
            Get
                Return m_ADDOnlySearch
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ADDOnlySearch, value, "ADDOnlySearch", True)
            End Set
        End Property

        ''' <summary>
        ''' Same parsing rules as the other IdList properties, applied to LicenseStatusIds. Each
        ''' read builds a separate list.
        ''' </summary>
        Public ReadOnly Property LicenseStatusIdList As List(Of Integer)
            Get
                Dim idArray As String() = LicenseStatusIds.Split(","c)
                Dim resultList As New List(Of Integer)

                For Each id As String In idArray
                    Dim licenseStatusId As Integer

                    If Integer.TryParse(id, licenseStatusId) Then
                        resultList.Add(licenseStatusId)
                    End If
                Next

                Return resultList
            End Get
        End Property

        ''' <summary>
        ''' Raw text behind LicenseStatusIdList, blanked for serialization and restored to
        ''' String.Empty like the other id strings.
        ''' </summary>
        <DataMember(Name:="LicenseStatusIds", EmitDefaultValue:=False)>
        <Attributes.DataField("licensestatus_ids")>
        Protected m_LicenseStatusIds As String = String.Empty
        Public Property LicenseStatusIds As String
            Get
                Return m_LicenseStatusIds
            End Get
            Set(value As String)
                SetFieldValue(m_LicenseStatusIds, value, "LicenseStatusIds", True)
            End Set
        End Property

        <DataMember(Name:="IncludeCurrentCarrier", EmitDefaultValue:=False)>
        <Attributes.DataField("include_current_carrier")>
        Protected m_IncludeCurrentCarrier As Boolean
        ''' <summary>
        ''' Read from its own attribute through Boolean.TryParse. A missing attribute stores False.
        ''' </summary>
        Public Property IncludeCurrentCarrier As Boolean
            Get
                Return m_IncludeCurrentCarrier
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IncludeCurrentCarrier, value, "IncludeCurrentCarrier", True)
            End Set
        End Property

        <DataMember(Name:="IncludeCarFax", EmitDefaultValue:=False)>
        <Attributes.DataField("include_car_fax")>
        Protected m_IncludeCarFax As Boolean
        Public Property IncludeCarFax As Boolean
            Get
                Return m_IncludeCarFax
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IncludeCarFax, value, "IncludeCarFax", True)
            End Set
        End Property

        <DataMember(Name:="DisplayMessages", EmitDefaultValue:=False)>
        <Attributes.DataField("display_messages")>
        Protected m_DisplayMessages As Boolean
        Public Property DisplayMessages As Boolean
            Get
                Return m_DisplayMessages
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DisplayMessages, value, "DisplayMessages", True)
            End Set
        End Property

        ''' <summary>
        ''' This has no DataMember and no DataField, and its setter bypasses SetFieldValue.
        ''' DataContract serialization does not carry it, so it travels only through the XML
        ''' attributes and ToXElement.
        ''' </summary>
        Protected m_IgnoreErrorsAndWarnings As Boolean
        ''' <summary>
        ''' Even without change tracking, Compare still reports differences in this flag.
        ''' UpdateWebAttributesForObjectProperties and ToXElement's composer mode both include it.
        ''' </summary>
        Public Property IgnoreErrorsAndWarnings As Boolean
            Get
                Return m_IgnoreErrorsAndWarnings
            End Get
            Set(value As Boolean)
                m_IgnoreErrorsAndWarnings = value
            End Set
        End Property

        <DataMember(Name:="StopNavigationOnError", EmitDefaultValue:=False)>
        <Attributes.DataField("stop_navigation_on_error")>
        Protected m_StopNavigationOnError As Boolean
        ''' <summary>
        ''' Stored as a plain flag. Nothing in this class acts on its value beyond loading, writing
        ''' and comparing it.
        ''' </summary>
        Public Property StopNavigationOnError As Boolean
            Get
                Return m_StopNavigationOnError
            End Get
            Set(value As Boolean)
                SetFieldValue(m_StopNavigationOnError, value, "StopNavigationOnError", True)
            End Set
        End Property

        <DataMember(Name:="TotalDriverPoints", EmitDefaultValue:=False)>
        <Attributes.DataField("total_driver_points")>
        Protected m_TotalDriverPoints As Boolean
        Public Property TotalDriverPoints As Boolean
            Get
                Return m_TotalDriverPoints
            End Get
            Set(value As Boolean)
                SetFieldValue(m_TotalDriverPoints, value, "TotalDriverPoints", True)
            End Set
        End Property

        <DataMember(Name:="TotalAveragePolicyPoints", EmitDefaultValue:=False)>
        <Attributes.DataField("total_average_policy_points")>
        Protected m_TotalAveragePolicyPoints As Boolean
        Public Property TotalAveragePolicyPoints As Boolean
            Get
                Return m_TotalAveragePolicyPoints
            End Get
            Set(value As Boolean)
                SetFieldValue(m_TotalAveragePolicyPoints, value, "TotalAveragePolicyPoints", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements the interface member of the same name. The XElement constructor leaves it
        ''' Nothing when the attribute is missing, and OnSerializedMethod or OnDeserializedMethod
        ''' later turn that Nothing into String.Empty.
        ''' </summary>
        <DataMember(Name:="SystemSettingParentPath", EmitDefaultValue:=False)>
        <Attributes.DataField("system_setting_parent_path", True)>
        Protected m_SystemSettingParentPath As String
        Public Property SystemSettingParentPath As String Implements Interfaces.Web.IAccessRuleAuthorityOrSystemSetting.SystemSettingParentPath
            Get
                Return m_SystemSettingParentPath
            End Get
            Set(value As String)
                SetFieldValue(m_SystemSettingParentPath, value, "SystemSettingParentPath", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements the matching interface member. It gets the same Nothing handling as
        ''' SystemSettingParentPath.
        ''' </summary>
        <DataMember(Name:="SystemSettingValueName", EmitDefaultValue:=False)>
        <Attributes.DataField("system_setting_value_name", True)>
        Protected m_SystemSettingValueName As String
        Public Property SystemSettingValueName As String Implements Interfaces.Web.IAccessRuleAuthorityOrSystemSetting.SystemSettingValueName
            Get
                Return m_SystemSettingValueName
            End Get
            Set(value As String)
                SetFieldValue(m_SystemSettingValueName, value, "SystemSettingValueName", True)
            End Set
        End Property

        <DataMember(Name:="InterfaceTypeName", EmitDefaultValue:=False)>
        <Attributes.DataField("interface_type_name", True)>
        Protected m_InterfaceTypeName As String
        ''' <summary>
        ''' This property is not part of the implemented interface, but it is blanked and restored
        ''' by the serialization callbacks in the same way as the interface strings.
        ''' </summary>
        Public Property InterfaceTypeName As String

            Get
                Return m_InterfaceTypeName
            End Get
            Set(value As String)
                SetFieldValue(m_InterfaceTypeName, value, "InterfaceTypeName", True)
            End Set
        End Property
        <DataMember(Name:="AuthorityGroup", EmitDefaultValue:=False)>
        <Attributes.DataField("authority_group", True)>
        Protected m_AuthorityGroup As String
        ''' <summary>
        ''' Implements the interface member. OnSerializingMethod sends a blank value as Nothing, and
        ''' OnSerializedMethod puts it back as String.Empty.
        ''' </summary>
        Public Property AuthorityGroup As String Implements Interfaces.Web.IAccessRuleAuthorityOrSystemSetting.AuthorityGroup
            Get
                Return m_AuthorityGroup
            End Get
            Set(value As String)
                SetFieldValue(m_AuthorityGroup, value, "AuthorityGroup", True)
            End Set
        End Property

        <DataMember(Name:="AuthorityName", EmitDefaultValue:=False)>
        <Attributes.DataField("authority_name", True)>
        Protected m_AuthorityName As String
        ''' <summary>
        ''' Implements the interface member, with the same handling around serialization as
        ''' AuthorityGroup.
        ''' </summary>
        Public Property AuthorityName As String Implements Interfaces.Web.IAccessRuleAuthorityOrSystemSetting.AuthorityName
            Get
                Return m_AuthorityName
            End Get
            Set(value As String)
                SetFieldValue(m_AuthorityName, value, "AuthorityName", True)
            End Set
        End Property
        ''' <summary>
        ''' None of the serialization callbacks touch this field. An empty string is therefore
        ''' emitted as is, and a Nothing value stays Nothing.
        ''' </summary>
        <DataMember(Name:="ExcludeForAgencyGroups", EmitDefaultValue:=False)>
        <Attributes.DataField("ExcludeForAgencyGroups", True)>
        Protected m_ExcludeForAgencyGroups As String

        Public Property ExcludeForAgencyGroups As String
            Get
                Return m_ExcludeForAgencyGroups
            End Get
            Set(value As String)
                SetFieldValue(m_ExcludeForAgencyGroups, value, "ExcludeForAgencyGroups", True)
            End Set
        End Property
        ''' <summary>
        ''' This field has no DataField attribute and no initializer, and none of the serialization
        ''' callbacks touch it.
        ''' </summary>
        <DataMember(Name:="WebTabName", EmitDefaultValue:=False)>
        Protected m_WebTabName As String

        Public Property WebTabName As String
            Get
                Return m_WebTabName
            End Get
            Set(value As String)
                SetFieldValue(m_WebTabName, value, "WebTabName", True)
            End Set
        End Property

        ''' <summary>
        ''' Excluded from [Serializable] serialization. The Children getter rebuilds it on demand.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of WebTrigger)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once, on first read. It wraps the base children and adds the Attributes
                ' dictionary as a child collection. The field is NonSerialized, so a deserialized
                ' copy rebuilds it here.
                If m_Children Is Nothing Then
                    ' Wraps MyBase.Children as it stands on first read. The result is cached in
                    ' the field, so later reads return this same instance.
                    m_Children = New Children(Of WebTrigger)(MyBase.Children)

                    ' Registers the dictionary under the key "Attributes" with a getter lambda and
                    ' a setter lambda. The setter goes through the Attributes property, so
                    ' assignments made through Children use the same SetFieldValue call.
                    m_Children.Add("Attributes",
                                   Function(x) x.Attributes?.ToInsCollection,
                                   Sub(x, y) x.Attributes = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Copies every property into Attributes. ToXElement without fromComposer writes only
        ''' Attributes, so call this first or the XML will carry stale values. Booleans are written
        ''' as "True"/"False" and AccessRule as its number, and the XElement constructor reads both
        ''' forms back.
        ''' </summary>
        Public Sub UpdateWebAttributesForObjectProperties()
            ' Attributes must already exist here, as it does after the XElement constructor. On an
            ' object built with the parameterless constructor it is Nothing, and the first call
            ' would throw.
            Me.Attributes.SetAttributeValue("Title", Me.Title, False, False, 1)
            ' Writes the number, so -1 (no rule) becomes "-1". The constructor's Enum.TryParse
            ' reads that text back to -1.
            Me.Attributes.SetAttributeValue("AccessRule", Me.AccessRule.ToString, False, False, 1)
            ' Enum ToString gives the member name, or the number when the value has no member. The
            ' constructor parses either form back.
            Me.Attributes.SetAttributeValue("WebTriggerType", Me.WebTriggerType.ToString, False, False, 1)
            ' All 34 names written here also appear in ExcludedWebAttributes, so none of them is
            ' mistaken for the field alias after a reload.
            Me.Attributes.SetAttributeValue("WebTriggerId", Me.WebTriggerId.ToString, False, False, 1)
            ' FieldAliasName and FieldAliasValue are written under those literal names. This
            ' method does not add or update the attribute named by FieldAliasName itself, which
            ' ToXElement's composer mode does write.
            Me.Attributes.SetAttributeValue("FieldAliasName", Me.FieldAliasName, False, False, 1)
            Me.Attributes.SetAttributeValue("FieldAliasValue", Me.FieldAliasValue, False, False, 1)
            ' Written even at its default of 1, so a reload keeps the exact value.
            Me.Attributes.SetAttributeValue("DataModelObjectId", Me.DataModelObjectId.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("ThirdPartyTypeId", Me.ThirdPartyTypeId.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("RulesId", Me.RulesId.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("BatchOrder", Me.BatchOrder.ToString, False, False, 1)
            ' Id strings are written exactly as stored, including any spaces or non-numeric
            ' entries, so a reload through the constructor gives back the same raw text.
            Me.Attributes.SetAttributeValue("RelationshipTypeIds", Me.RelationshipTypeIds, False, False, 1)
            Me.Attributes.SetAttributeValue("DriverExcludeTypeIds", Me.DriverExcludeTypeIds, False, False, 1)
            Me.Attributes.SetAttributeValue("OperatorExcludeTypeIds", Me.OperatorExcludeTypeIds, False, False, 1)
            Me.Attributes.SetAttributeValue("MinSubjectAge", Me.MinSubjectAge.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("MaxSubjectAge", Me.MaxSubjectAge.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("AdditionalDriverDiscoverySearch", Me.AdditionalDriverDiscoverySearch.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("ADDOnlySearch", Me.ADDOnlySearch.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("LicenseStatusIds", Me.LicenseStatusIds, False, False, 1)
            Me.Attributes.SetAttributeValue("IncludeCurrentCarrier", Me.IncludeCurrentCarrier.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("IncludeCarFax", Me.IncludeCarFax.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("DisplayMessages", Me.DisplayMessages.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("IgnoreErrorsAndWarnings", Me.IgnoreErrorsAndWarnings.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("StopNavigationOnError", Me.StopNavigationOnError.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("TotalDriverPoints", Me.TotalDriverPoints.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("TotalAveragePolicyPoints", Me.TotalAveragePolicyPoints.ToString, False, False, 1)
            Me.Attributes.SetAttributeValue("NameAddressSourceIds", Me.NameAddressSourceIds, False, False, 1)
            Me.Attributes.SetAttributeValue("SambaSafetyViolationHistoryPeriodTypeId", Me.SambaSafetyViolationHistoryPeriodTypeId.ToString, False, False, 1)
            ' The XElement constructor leaves SystemSettingParentPath, SystemSettingValueName,
            ' AuthorityGroup, AuthorityName, ExcludeForAgencyGroups, InterfaceTypeName and
            ' WebTabName Nothing when their attributes are missing, so Nothing is written as an
            ' empty string.
            Me.Attributes.SetAttributeValue("SystemSettingParentPath", If(Me.SystemSettingParentPath, String.Empty), False, False, 1)
            Me.Attributes.SetAttributeValue("SystemSettingValueName", If(Me.SystemSettingValueName, String.Empty), False, False, 1)
            Me.Attributes.SetAttributeValue("AuthorityGroup", If(Me.AuthorityGroup, String.Empty), False, False, 1)
            Me.Attributes.SetAttributeValue("AuthorityName", If(Me.AuthorityName, String.Empty), False, False, 1)
            Me.Attributes.SetAttributeValue("ExcludeForAgencyGroups", If(Me.ExcludeForAgencyGroups, String.Empty), False, False, 1)
            Me.Attributes.SetAttributeValue("InterfaceTypeName", If(Me.InterfaceTypeName, String.Empty), False, False, 1)
            Me.Attributes.SetAttributeValue("WebTabName", If(Me.WebTabName, String.Empty), False, False, 1)

        End Sub
        ''' <summary>
        ''' Maps a third-party product name to its integer value. It tries each vendor's enum in the
        ''' fixed order below, and the first enum that parses wins. Matching is case-sensitive.
        ''' </summary>
        Public Function GetThirdPartyTypeId(ByVal thirdPartyTypeId As String) As Integer
            Dim id As Integer = 0
            ' One local per enum, each receiving its own TryParse result. Only the local whose
            ' TryParse succeeded is copied into id.
            Dim ddiID As Enums.ThirdParty.DHI.ProductType
            Dim cpID As Enums.ThirdParty.ChoicePoint.ProductType
            Dim tuID As Enums.ThirdParty.TransUnion.TransUnionThirdPartyType
            Dim isoId As Enums.ThirdParty.ISO.ISOThirdPartyType
            Dim expId As Enums.ThirdParty.Experian.ThirdPartyType
            Dim lnId As Enums.ThirdParty.LexisNexis.LexisNexisThirdPartyType
            Dim inbmvId As Enums.ThirdParty.INBMV.INBMVThirdPartyType
            Dim ssId As Enums.ThirdParty.SambaSafety.SambaSafetyThirdPartyType
            Dim iixId As Enums.ThirdParty.IIX.IIXThirdPartyType
            Dim carfaxId As Enums.ThirdParty.Carfax.CarfaxThirdPartyType
            Dim rmId As Enums.ThirdParty.RedMountain.RedMountainThirdPartyType
            Dim mdId As Enums.ThirdParty.MelissaData.MelissaDataThirdPartyType
            Dim pId As Enums.ThirdParty.PropertyRiskInfo.PropertyRiskThirdPartyType
            Dim aId As Enums.ThirdParty.AutoDiscovery.AutoDiscoveryThirdPartyType
            Dim aiId As Enums.ThirdParty.AutoInfo.AutoInfoThirdPartyType

            ' The order matters. A name defined in more than one of these enums gets the earlier
            ' enum's value. A numeric string such as "12" is accepted by the first TryParse, so it
            ' always comes back unchanged as 12.
            If [Enum].TryParse(Of Enums.ThirdParty.ChoicePoint.ProductType)(thirdPartyTypeId, False, cpID) Then
                ' Enum.TryParse also accepts a comma-separated list of names from one enum and
                ' returns their bitwise OR, so text such as "A, B" can match here as a combined
                ' value.
                id = cpID
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.DHI.ProductType)(thirdPartyTypeId, False, ddiID) Then
                id = ddiID
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.TransUnion.TransUnionThirdPartyType)(thirdPartyTypeId, False, tuID) Then
                id = tuID
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.ISO.ISOThirdPartyType)(thirdPartyTypeId, False, isoId) Then
                id = isoId
            ElseIf [Enum].TryParse(thirdPartyTypeId, False, expId) Then
                id = expId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.LexisNexis.LexisNexisThirdPartyType)(thirdPartyTypeId, False, lnId) Then
                id = lnId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.INBMV.INBMVThirdPartyType)(thirdPartyTypeId, False, inbmvId) Then
                id = inbmvId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.SambaSafety.SambaSafetyThirdPartyType)(thirdPartyTypeId, False, ssId) Then
                id = ssId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.IIX.IIXThirdPartyType)(thirdPartyTypeId, False, iixId) Then
                id = iixId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.Carfax.CarfaxThirdPartyType)(thirdPartyTypeId, False, carfaxId) Then
                id = carfaxId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.RedMountain.RedMountainThirdPartyType)(thirdPartyTypeId, False, rmId) Then
                id = rmId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.MelissaData.MelissaDataThirdPartyType)(thirdPartyTypeId, False, mdId) Then
                id = mdId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.PropertyRiskInfo.PropertyRiskThirdPartyType)(thirdPartyTypeId, False, pId) Then
                id = pId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.AutoDiscovery.AutoDiscoveryThirdPartyType)(thirdPartyTypeId, False, aId) Then
                id = aId
            ElseIf [Enum].TryParse(Of Enums.ThirdParty.AutoInfo.AutoInfoThirdPartyType)(thirdPartyTypeId, False, aiId) Then
                ' This is the last enum tried. Text rejected by every enum leaves id at its
                ' starting value.
                id = aiId
            End If

            ' 0 means no enum matched.
            Return id
        End Function

        ''' <summary>
        ''' Any attribute name not returned here counts as a field alias for
        ''' GetFieldAliasWebAttribute, GetAllFieldAliasAttributes and
        ''' ValidNumberOfFieldAliasAttribute. A property that is written into Attributes must be
        ''' listed here, or it will be taken for the alias and can make
        ''' ValidNumberOfFieldAliasAttribute fail.
        ''' </summary>
        Public Function ExcludedWebAttributes() As String()
            ' A new array is built on every call. The alias filters call this inside their
            ' lambdas, so each attribute they check gets a fresh array of these 34 names.
            Return {"Title", "WebTriggerType", "AccessRule", "WebTriggerId", "FieldAliasName", "FieldAliasValue", "DataModelObjectId", "ThirdPartyTypeId",
                    "BatchOrder", "RelationshipTypeIds", "DriverExcludeTypeIds", "OperatorExcludeTypeIds", "MinSubjectAge", "MaxSubjectAge",
                    "AdditionalDriverDiscoverySearch", "ADDOnlySearch", "LicenseStatusIds", "IncludeCurrentCarrier", "IncludeCarFax", "DisplayMessages", "IgnoreErrorsAndWarnings",
                    "StopNavigationOnError", "TotalDriverPoints", "TotalAveragePolicyPoints", "NameAddressSourceIds", "SambaSafetyViolationHistoryPeriodTypeId",
                    "RulesId", "SystemSettingParentPath", "SystemSettingValueName", "AuthorityGroup", "AuthorityName", "ExcludeForAgencyGroups", "InterfaceTypeName", "WebTabName"}
        End Function

        ''' <summary>
        ''' At most one alias attribute is allowed. Zero is valid, and so is an Attributes filter
        ''' that returns Nothing.
        ''' </summary>
        Public Function ValidNumberOfFieldAliasAttribute() As Boolean
            ' Example: loaded attributes Title, State and County leave State and County after the
            ' filter, so the count is 2 and the result is False.
            Dim fieldAliasAttributes As IEnumerable(Of WebAttribute) = Me.Attributes.Filter(Function(x) Not x.Name.In(Me.ExcludedWebAttributes))
            ' The Nothing test runs first because of AndAlso, so Count is never called on a
            ' Nothing result.
            If fieldAliasAttributes IsNot Nothing AndAlso fieldAliasAttributes.Count > 1 Then
                Return False
            End If

            Return True
        End Function

        Friend Function GetAllFieldAliasAttributes() As IEnumerable(Of WebAttribute)
            ' Uses the same predicate as ValidNumberOfFieldAliasAttribute, but returns the whole
            ' sequence instead of judging its size.
            Return Me.Attributes.Filter(Function(x) Not x.Name.In(Me.ExcludedWebAttributes))
        End Function

        Public Function GetFieldAliasWebAttribute() As WebAttribute
            ' This is the same name test a third time, so all three alias methods agree on what an
            ' alias is. Attributes must be non-Nothing, as it is in the XElement constructor,
            ' where this runs right after Load.
            Return Me.Attributes.ItemByKey(Function(x) Not x.Name.In(Me.ExcludedWebAttributes))
        End Function

        Public Overrides Function ToString() As String
            ' Reads the fields, not the properties, so calling it never creates the event lists,
            ' and a Nothing list prints as empty. WebTriggerType prints as its member name, and
            ' AccessRule prints as its number.
            Return String.Format("{0} / Type {1} / AccessRule {2} / ActivationEvents {3} / DeactivationEvents {4}", m_Title, m_WebTriggerType, m_AccessRule, String.Join(", ", If(m_ActivationEvents, New List(Of String))), String.Join(", ", If(m_DeactivationEvents, New List(Of String))))
        End Function

        ''' <summary>
        ''' Me is the newer version and otherWebTrigger is the older one. Each summary reports Me's
        ''' value as the new one, and the header uses the older title.
        ''' </summary>
        Public Function Compare(ByVal otherWebTrigger As WebTrigger) As List(Of ComponentChanges)
            ' Each entry is added through AddComponentChangesToList with a summary, a field name,
            ' the new value and an order value. The header uses order 0, and the field checks
            ' follow from 1 upward.
            Dim changes As New List(Of ComponentChanges)
            ' A shared prefix for both header texts. Its trailing space separates it from the
            ' trigger name.
            Const WEB_TRIGGER As String = "web trigger "
            Dim triggerName As String

            ' With no earlier version, or one whose title is empty, the whole trigger counts as
            ' created and only that single entry is returned.
            If otherWebTrigger Is Nothing OrElse otherWebTrigger.Title = "" Then
                ' The new title names the created trigger. An empty new title gives "The web
                ' trigger  was created." with two spaces.
                triggerName = Me.Title

                Dim summary As String = String.Concat("The ", WEB_TRIGGER, triggerName, " was created.")
                ' The header entry uses order 0 and the text "Created" as its value.
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "Header", "Created", 0, Nothing, 0)
                ' Returning here skips every field comparison and the event comparison, so a
                ' created trigger yields exactly one entry.
                Return changes
            End If

            ' The older title names the trigger in the header, even when the title itself changed
            ' in the newer version.
            triggerName = otherWebTrigger.Title
            ' The header is always added. A result holding only this entry (and no event changes)
            ' means no difference was found.
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, String.Concat("Changes made to the ", WEB_TRIGGER, triggerName, ":"), "Header", "Changed", 0, Nothing, 0)

            ' VB string <> treats Nothing and "" as equal. A string member that is Nothing on one
            ' side and empty on the other is therefore not reported as changed.
            If Me.Title <> otherWebTrigger.Title Then
                Dim summary As String = String.Concat("The title has been changed to ", Me.Title)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "Title", Me.Title, 1, Nothing, 0)
            End If

            ' Enum.GetName returns Nothing for a value with no member, and String.Concat treats
            ' Nothing as empty, so such a summary ends at "changed to ".
            If Me.WebTriggerType <> otherWebTrigger.WebTriggerType Then
                Dim summary As String = String.Concat("The web trigger type has been changed to ", [Enum].GetName(GetType(Enums.Web.WebTriggerType), Me.WebTriggerType))
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "WebTriggerType", Me.WebTriggerType, 2, Nothing, 0)
            End If

            ' The number is printed, for example "changed to -1" when the newer version has no
            ' rule.
            If Me.AccessRule <> otherWebTrigger.AccessRule Then
                Dim summary As String = String.Concat("The access rule has been changed to ", Me.AccessRule)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "AccessRule", Me.AccessRule, 3, Nothing, 0)
            End If

            If Me.FieldAliasName <> otherWebTrigger.FieldAliasName Then
                Dim summary As String = String.Concat("The field alias name has been changed to ", Me.FieldAliasName)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "FieldAliasName", Me.FieldAliasName, 4, Nothing, 0)
            End If

            If Me.FieldAliasValue <> otherWebTrigger.FieldAliasValue Then
                Dim summary As String = String.Concat("The field alias value has been changed to ", Me.FieldAliasValue)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "FieldAliasValue", Me.FieldAliasValue, 5, Nothing, 0)
            End If

            ' Compared as integers, so two names that resolve to the same integer count as
            ' unchanged.
            If Me.ThirdPartyTypeId <> otherWebTrigger.ThirdPartyTypeId Then
                Dim summary As String = String.Concat("The third party type id has been changed to ", Me.ThirdPartyTypeId)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "ThirdPartyTypeId", Me.ThirdPartyTypeId, 6, Nothing, 0)
            End If

            ' String.Concat turns the Boolean into "True" or "False" in the summary.
            If Me.BatchOrder <> otherWebTrigger.BatchOrder Then
                Dim summary As String = String.Concat("The batch order has been changed to ", Me.BatchOrder)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "BatchOrder", Me.BatchOrder, 7, Nothing, 0)
            End If

            ' Compared as raw text, so "1,2" against "1, 2" is reported as a change even though
            ' both parse to the same ids.
            If Me.RelationshipTypeIds <> otherWebTrigger.RelationshipTypeIds Then
                Dim summary As String = String.Concat("The relationship type ids has been changed to ", Me.RelationshipTypeIds)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "RelationshipTypeIds", Me.RelationshipTypeIds, 8, Nothing, 0)
            End If

            If Me.DriverExcludeTypeIds <> otherWebTrigger.DriverExcludeTypeIds Then
                Dim summary As String = String.Concat("The driver exclude type ids has been changed to ", Me.DriverExcludeTypeIds)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "DriverExcludeTypeIds", Me.DriverExcludeTypeIds, 9, Nothing, 0)
            End If

            If Me.OperatorExcludeTypeIds <> otherWebTrigger.OperatorExcludeTypeIds Then
                Dim summary As String = String.Concat("The operator exclude type ids has been changed to ", Me.OperatorExcludeTypeIds)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "OperatorExcludeTypeIds", Me.OperatorExcludeTypeIds, 10, Nothing, 0)
            End If

            If Me.MinSubjectAge <> otherWebTrigger.MinSubjectAge Then
                Dim summary As String = String.Concat("The minimum subject age has been changed to ", Me.MinSubjectAge)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "MinSubjectAge", Me.MinSubjectAge, 11, Nothing, 0)
            End If

            If Me.MaxSubjectAge <> otherWebTrigger.MaxSubjectAge Then
                Dim summary As String = String.Concat("The maximum subject age has been changed to ", Me.MaxSubjectAge)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "MaxSubjectAge", Me.MaxSubjectAge, 12, Nothing, 0)
            End If

            If Me.AdditionalDriverDiscoverySearch <> otherWebTrigger.AdditionalDriverDiscoverySearch Then
                Dim summary As String = String.Concat("Additional driver discovery search has been changed to ", Me.AdditionalDriverDiscoverySearch)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "AdditionalDriverDiscoverySearch", Me.AdditionalDriverDiscoverySearch, 13, Nothing, 0)
            End If

            If Me.ADDOnlySearch <> otherWebTrigger.ADDOnlySearch Then
                Dim summary As String = String.Concat("AD&D only search has been changed to ", Me.ADDOnlySearch)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "ADDOnlySearch", Me.ADDOnlySearch, 14, Nothing, 0)
            End If

            If Me.LicenseStatusIds <> otherWebTrigger.LicenseStatusIds Then
                Dim summary As String = String.Concat("The license status ids has been changed to ", Me.LicenseStatusIds)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "LicenseStatusIds", Me.LicenseStatusIds, 15, Nothing, 0)
            End If

            If Me.IncludeCurrentCarrier <> otherWebTrigger.IncludeCurrentCarrier Then
                Dim summary As String = String.Concat("Include current carrier has been changed to ", Me.IncludeCurrentCarrier)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "IncludeCurrentCarrier", Me.IncludeCurrentCarrier, 16, Nothing, 0)
            End If
            If Me.IncludeCarFax <> otherWebTrigger.IncludeCarFax Then
                Dim summary As String = String.Concat("Include CarFax has been changed to ", Me.IncludeCarFax)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "IncludeCarFax", Me.IncludeCarFax, 17, Nothing, 0)
            End If

            If Me.DisplayMessages <> otherWebTrigger.DisplayMessages Then
                Dim summary As String = String.Concat("Display messages has been changed to ", Me.DisplayMessages)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "DisplayMessages", Me.DisplayMessages, 18, Nothing, 0)
            End If

            If Me.IgnoreErrorsAndWarnings <> otherWebTrigger.IgnoreErrorsAndWarnings Then
                Dim summary As String = String.Concat("Ignore Errors and Warnings has been changed to ", Me.IgnoreErrorsAndWarnings)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "IgnoreErrorsAndWarnings", Me.IgnoreErrorsAndWarnings, 19, Nothing, 0)
            End If

            If Me.StopNavigationOnError <> otherWebTrigger.StopNavigationOnError Then
                Dim summary As String = String.Concat("Stop navigation on error has been changed to ", Me.StopNavigationOnError)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "StopNavigationOnError", Me.StopNavigationOnError, 20, Nothing, 0)
            End If

            If Me.TotalDriverPoints <> otherWebTrigger.TotalDriverPoints Then
                Dim summary As String = String.Concat("Total driver points has been changed to ", Me.TotalDriverPoints)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "TotalDriverPoints", Me.TotalDriverPoints, 21, Nothing, 0)
            End If

            If Me.TotalAveragePolicyPoints <> otherWebTrigger.TotalAveragePolicyPoints Then
                Dim summary As String = String.Concat("Total average policy points has been changed to ", Me.TotalAveragePolicyPoints)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "TotalAveragePolicyPoints", Me.TotalAveragePolicyPoints, 22, Nothing, 0)
            End If

            If Me.NameAddressSourceIds <> otherWebTrigger.NameAddressSourceIds Then
                Dim summary As String = String.Concat("The name address source ids has been changed to ", Me.NameAddressSourceIds)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "NameAddressSourceIds", Me.NameAddressSourceIds, 23, Nothing, 0)
            End If

            ' Reported only for an existing component whose StatusCode went from 1 in the older
            ' version to 2 in this one. The value recorded is the older status, not the new one.
            If Not Me.IsNewComponent AndAlso Me.StatusCode = 2 AndAlso otherWebTrigger.StatusCode = 1 Then
                Dim summary As String = $"Web Trigger {Me.Title} has been deleted."
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "StatusCodeId", otherWebTrigger.StatusCode, 24, Nothing, 0)
            End If

            If Me.SambaSafetyViolationHistoryPeriodTypeId <> otherWebTrigger.SambaSafetyViolationHistoryPeriodTypeId Then
                Dim summary As String = String.Concat("The SambaSafety violation history period type id has been changed to ", Me.SambaSafetyViolationHistoryPeriodTypeId)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "SambaSafetyViolationHistoryPeriodTypeId", Me.SambaSafetyViolationHistoryPeriodTypeId, 25, Nothing, 0)
            End If

            If Me.RulesId <> otherWebTrigger.RulesId Then
                Dim summary As String = String.Concat("The rules id has been changed to ", Me.RulesId)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "RulesId", Me.RulesId, 26, Nothing, 0)
            End If
            If Me.SystemSettingParentPath <> otherWebTrigger.SystemSettingParentPath Then
                Dim summary As String = String.Concat("The parent path has been changed to ", Me.SystemSettingParentPath)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "SystemSettingParentPath", Me.SystemSettingParentPath, 27, Nothing, 0)
            End If
            If Me.SystemSettingValueName <> otherWebTrigger.SystemSettingValueName Then
                Dim summary As String = String.Concat("The value name has been changed to ", Me.SystemSettingValueName)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "SystemSettingValueName", Me.SystemSettingValueName, 28, Nothing, 0)
            End If
            If Me.AuthorityGroup <> otherWebTrigger.AuthorityGroup Then
                Dim summary As String = String.Concat("The Authority Group has been changed to ", Me.AuthorityGroup)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "AuthorityGroup", Me.AuthorityGroup, 29, Nothing, 0)
            End If
            If Me.AuthorityName <> otherWebTrigger.AuthorityName Then
                Dim summary As String = String.Concat("The Authority Name has been changed to ", Me.AuthorityName)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "AuthorityName", Me.AuthorityName, 30, Nothing, 0)
            End If

            If Me.ExcludeForAgencyGroups <> otherWebTrigger.ExcludeForAgencyGroups Then
                Dim summary As String = String.Concat("The Exclude For Agency Groups has been changed to ", Me.ExcludeForAgencyGroups)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "ExludeForAgencyGroups", Me.ExcludeForAgencyGroups, 31, Nothing, 0)
            End If
            If Me.InterfaceTypeName <> otherWebTrigger.InterfaceTypeName Then
                Dim summary As String = String.Concat("The value name has been changed to ", Me.InterfaceTypeName)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "InterfaceTypeName", Me.InterfaceTypeName, 32, Nothing, 0)
            End If

            If Me.WebTabName <> otherWebTrigger.WebTabName Then
                Dim summary As String = String.Concat("The Web Tab Name has been changed to ", Me.WebTabName)
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "WebTabName", Me.WebTabName, 32, Nothing, 0)
            End If
            ' Event changes come last and carry their own order values, 1 and 2, from
            ' TriggerEventChanges.
            changes.AddRange(Me.TriggerEventChanges(otherWebTrigger))
            ' Not compared at all: WebTriggerId, CheckInNum, DataModelObjectId and the Attributes
            ' dictionary. Differences in these add no entry.
            Return changes

        End Function

        ''' <summary>
        ''' Both event lists are compared, and an entry is added only when CheckChangesInStringList
        ''' returns a non-empty display string.
        ''' </summary>
        Private Function TriggerEventChanges(ByVal otherWebTrigger As WebTrigger) As List(Of ComponentChanges)
            Dim changes As New List(Of ComponentChanges)
            ' Reading the properties creates any missing list, so CheckChangesInStringList never
            ' receives Nothing. Afterwards both triggers hold at least empty lists.
            Dim newActivationEvents As String = Me.CheckChangesInStringList(Me.ActivationEvents, otherWebTrigger.ActivationEvents)
            Dim newDeactivationEvents As String = Me.CheckChangesInStringList(Me.DeactivationEvents, otherWebTrigger.DeactivationEvents)

            ' An empty display string means no change was found, not that the list is empty. A
            ' list that was emptied arrives as "no events".
            If newActivationEvents <> "" Then
                Dim summary As String = " Activation Events were changed to " & newActivationEvents & "."
                ' The list object itself is passed as the value, not its joined text.
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "ActivationEvents", Me.ActivationEvents, 1, Nothing, 0)
            End If

            If newDeactivationEvents <> "" Then
                Dim summary As String = " Deactivation Events were changed to " & newDeactivationEvents & "."
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, summary, "DeactivationEvents", Me.DeactivationEvents, 2, Nothing, 0)
            End If

            Return changes

        End Function

        ''' <summary>
        ''' Compares in order. The same events in a different order, or a different count, count as
        ''' a change. On a change it returns the new list joined with ", ". For example, new {A, B}
        ''' against old {A, C} returns "A, B". With no change it returns "". An empty new list
        ''' returns "no events" when the old list held any, and "" otherwise.
        ''' </summary>
        Private Function CheckChangesInStringList(ByVal newStringList As List(Of String), ByVal oldStringList As List(Of String)) As String
            Dim listValueDisplay As String = ""
            Dim changeFound As Boolean = False
            ' Without this early return, an emptied list would skip the loop and return "", so
            ' removing every event would go unreported.
            If newStringList.Count = 0 AndAlso oldStringList.Count > 0 Then
                Return "no events"
            End If
            ' The display string is built from every entry even after a change has been found.
            ' Only the comparison stops.
            For iEvent As Integer = 0 To newStringList.Count - 1
                If iEvent > 0 Then
                    listValueDisplay &= ", " & newStringList(iEvent)
                Else
                    listValueDisplay = newStringList(iEvent)
                End If

                If Not changeFound Then
                    ' The count is checked before the old list is indexed, so the old list is only
                    ' indexed when it has the same length as the new one.
                    If newStringList.Count = oldStringList.Count Then
                        ' Entries are compared by position with VB string <>, so {A, B} against
                        ' {B, A} differs at index 0.
                        If newStringList(iEvent) <> oldStringList(iEvent) Then
                            changeFound = True
                        End If
                    Else
                        ' A length difference marks a change on the first iteration, so a longer
                        ' new list is reported without comparing any entries.
                        changeFound = True
                    End If
                End If
            Next

            If changeFound Then
                Return listValueDisplay
            Else
                Return ""
            End If

        End Function

        ''' <summary>
        ''' Two output modes. With fromComposer, the element is built from the current properties.
        ''' Otherwise it is a plain dump of the Attributes dictionary.
        ''' </summary>
        Public Function ToXElement(Optional ByVal fromComposer As Boolean = False) As XElement
            ' Both modes produce an element named WebTrigger. They differ only in which dictionary
            ' supplies its attributes.
            Dim webTriggerElement As New XElement("WebTrigger")

            ' A new dictionary is built here, so nothing already stored in Me.Attributes, apart
            ' from the field alias rebuilt below, reaches the element in this mode.
            If fromComposer Then
                Dim attributeDictionary As New WebAttributeDictionary
                ' Each call hands the helper this object and a selector for one property. The
                ' helper decides whether an entry is added.
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.Title, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.WebTriggerType, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.AccessRule, attributeDictionary)

                ' This overwrites the AccessRule entry added just above with the RuleType enum
                ' value, but only for a positive, defined rule. For example, -1 (no rule) or a
                ' number with no RuleType member keeps the numeric form. Either form parses back
                ' in the XElement constructor, because Enum.TryParse accepts names and numeric
                ' strings.
                If Me.AccessRule > 0 AndAlso [Enum].IsDefined(GetType(Enums.AccessRules.RuleType), Me.AccessRule) Then
                    attributeDictionary.SetAttributeValue("AccessRule", [Enum].Parse(GetType(Enums.AccessRules.RuleType), Me.AccessRule.ToString), False, False, 1)
                End If

                ' The field alias is written as an attribute named by FieldAliasName itself. For
                ' example, FieldAliasName "State" with value "IN" becomes State="IN". On load, the
                ' constructor finds it again only because "State" is not in ExcludedWebAttributes.
                If Not String.IsNullOrEmpty(Me.FieldAliasName) AndAlso Me.FieldAliasValue IsNot Nothing Then
                    ' An empty FieldAliasValue still passes the Nothing check, so the alias is
                    ' written with an empty value, for example State="".
                    attributeDictionary.Add(New WebAttribute(Me.FieldAliasName, Me.FieldAliasValue))
                End If

                ' This mode adds no entry for WebTriggerId, ActivationEvents or
                ' DeactivationEvents.
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.DataModelObjectId, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ThirdPartyTypeId, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.RulesId, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.BatchOrder, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.RelationshipTypeIds, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.DriverExcludeTypeIds, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.OperatorExcludeTypeIds, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.MinSubjectAge, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.MaxSubjectAge, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.AdditionalDriverDiscoverySearch, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ADDOnlySearch, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.LicenseStatusIds, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.IncludeCurrentCarrier, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.IncludeCarFax, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.DisplayMessages, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.IgnoreErrorsAndWarnings, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.StopNavigationOnError, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.TotalDriverPoints, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.TotalAveragePolicyPoints, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.NameAddressSourceIds, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.SambaSafetyViolationHistoryPeriodTypeId, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.SystemSettingParentPath, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.SystemSettingValueName, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.InterfaceTypeName, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.AuthorityGroup, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.AuthorityName, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ExcludeForAgencyGroups, attributeDictionary)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.WebTabName, attributeDictionary)
                ' The dictionary built here is used only for this element. Me.Attributes is not
                ' changed in composer mode.
                webTriggerElement.AddAttributes(attributeDictionary, Nothing)
            Else
                ' This writes Attributes exactly as they stand. Property changes made since the
                ' last UpdateWebAttributesForObjectProperties do not appear.
                webTriggerElement.AddAttributes(Me.Attributes, Nothing)
            End If

            ' The element is new on every call, so changing it does not change the trigger.
            Return webTriggerElement
        End Function

        ''' <summary>
        ''' Same two modes as ToXElement, returned as the element's XML text.
        ''' </summary>
        Public Function ToXml(Optional ByVal fromComposer As Boolean = False) As String
            ' Builds the element and renders it at once. The element itself is not kept.
            Return Me.ToXElement(fromComposer).ToString
        End Function

        ''' <summary>
        ''' Blank strings are set to Nothing so that EmitDefaultValue:=False leaves them out of the
        ''' serialized payload. OnSerialized puts empty strings back afterwards. Until then the
        ''' IdList getters would throw on the Nothing values.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only value such as "  " is not restored to its original value. After
            ' serialization it is String.Empty in memory too.
            If String.IsNullOrWhiteSpace(Me.m_Title) Then Me.m_Title = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FieldAliasName) Then Me.m_FieldAliasName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FieldAliasValue) Then Me.m_FieldAliasValue = Nothing

            If String.IsNullOrWhiteSpace(Me.m_RelationshipTypeIds) Then Me.m_RelationshipTypeIds = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DriverExcludeTypeIds) Then Me.m_DriverExcludeTypeIds = Nothing
            If String.IsNullOrWhiteSpace(Me.m_OperatorExcludeTypeIds) Then Me.m_OperatorExcludeTypeIds = Nothing
            If String.IsNullOrWhiteSpace(Me.m_LicenseStatusIds) Then Me.m_LicenseStatusIds = Nothing
            If String.IsNullOrWhiteSpace(Me.m_NameAddressSourceIds) Then Me.m_NameAddressSourceIds = Nothing

            ' The five setting and interface strings are blanked the same way.
            ' ExcludeForAgencyGroups and WebTabName are not touched, so an empty string for either
            ' is still emitted.
            If String.IsNullOrWhiteSpace(Me.m_SystemSettingParentPath) Then Me.m_SystemSettingParentPath = Nothing
            If String.IsNullOrWhiteSpace(Me.m_SystemSettingValueName) Then Me.m_SystemSettingValueName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AuthorityGroup) Then Me.m_AuthorityGroup = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AuthorityName) Then Me.m_AuthorityName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_InterfaceTypeName) Then Me.m_InterfaceTypeName = Nothing
        End Sub

        ''' <summary>
        ''' This restores the in-memory invariant once the payload is written: the strings are
        ''' non-Nothing again, so Split, ToString and comparisons on them keep working.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' The eight fields with String.Empty initializers are restored with an Is Nothing
            ' test. Every blank among them was set to Nothing just before, so this has the same
            ' effect as testing for blanks.
            If Me.m_Title Is Nothing Then Me.m_Title = String.Empty
            If Me.m_FieldAliasName Is Nothing Then Me.m_FieldAliasName = String.Empty
            If Me.m_FieldAliasValue Is Nothing Then Me.m_FieldAliasValue = String.Empty
            If Me.m_RelationshipTypeIds Is Nothing Then Me.m_RelationshipTypeIds = String.Empty
            If Me.m_DriverExcludeTypeIds Is Nothing Then Me.m_DriverExcludeTypeIds = String.Empty
            If Me.m_OperatorExcludeTypeIds Is Nothing Then Me.m_OperatorExcludeTypeIds = String.Empty
            If Me.m_LicenseStatusIds Is Nothing Then Me.m_LicenseStatusIds = String.Empty
            If Me.m_NameAddressSourceIds Is Nothing Then Me.m_NameAddressSourceIds = String.Empty
            ' These five have no initializer, yet they also end as String.Empty. A value that was
            ' Nothing before serializing, as after a missing attribute in the XElement
            ' constructor, is String.Empty afterwards.
            If String.IsNullOrWhiteSpace(Me.m_SystemSettingParentPath) Then Me.m_SystemSettingParentPath = String.Empty
            If String.IsNullOrWhiteSpace(Me.m_SystemSettingValueName) Then Me.m_SystemSettingValueName = String.Empty
            If String.IsNullOrWhiteSpace(Me.m_AuthorityGroup) Then Me.m_AuthorityGroup = String.Empty
            If String.IsNullOrWhiteSpace(Me.m_AuthorityName) Then Me.m_AuthorityName = String.Empty
            If String.IsNullOrWhiteSpace(Me.m_InterfaceTypeName) Then Me.m_InterfaceTypeName = String.Empty
        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run constructors or field initializers, and omitted
        ''' members arrive as Nothing. This puts back the empty-string defaults that the
        ''' declarations give a newly constructed object. The event lists need no reset here because
        ''' their getters create them on demand.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Integer and Boolean fields are not touched here, so DataModelObjectId comes back as
            ' 0 when the payload lacks it, not as its declared 1.
            If Me.m_Title Is Nothing Then Me.m_Title = String.Empty
            If Me.m_FieldAliasName Is Nothing Then Me.m_FieldAliasName = String.Empty
            If Me.m_FieldAliasValue Is Nothing Then Me.m_FieldAliasValue = String.Empty
            If Me.m_RelationshipTypeIds Is Nothing Then Me.m_RelationshipTypeIds = String.Empty
            If Me.m_DriverExcludeTypeIds Is Nothing Then Me.m_DriverExcludeTypeIds = String.Empty
            If Me.m_OperatorExcludeTypeIds Is Nothing Then Me.m_OperatorExcludeTypeIds = String.Empty
            If Me.m_LicenseStatusIds Is Nothing Then Me.m_LicenseStatusIds = String.Empty
            If Me.m_NameAddressSourceIds Is Nothing Then Me.m_NameAddressSourceIds = String.Empty
            If String.IsNullOrWhiteSpace(Me.m_SystemSettingParentPath) Then Me.m_SystemSettingParentPath = String.Empty
            If String.IsNullOrWhiteSpace(Me.m_SystemSettingValueName) Then Me.m_SystemSettingValueName = String.Empty
            If String.IsNullOrWhiteSpace(Me.m_InterfaceTypeName) Then Me.m_InterfaceTypeName = String.Empty
        End Sub

    End Class

End Namespace
