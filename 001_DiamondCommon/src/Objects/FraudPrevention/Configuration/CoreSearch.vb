' Base for fraud-prevention search configurations that holds the active flag, command timeout,
' trigger type and the list of result configurations shared by EntitySearch and VinSearch. Each
' setter passes its value and property name to the inherited SetFieldValue instead of assigning
' the field. The same four properties implement ICoreSearch, which lets Create fill them for any
' concrete subclass. Fields with DataField carry a column name. ResultConfigurations has only a
' DataMember.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.FraudPrevention

Namespace Objects.FraudPrevention.Configuration
<[Serializable]()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention/Configuration")> _
<KnownType(GetType(SearchResult))> _
<DataFieldMissing("added_date")> _
Public MustInherit Class CoreSearch
    Inherits InsTableObject
    Implements ICoreSearch

    ''' <summary>Is this Search Configuration active</summary>
    <DataField("active")> <DataMember(Name:="Active", EmitDefaultValue:=False)> Protected m_Active As Boolean

    ''' <summary>SQL Command Timeout</summary>
    <DataField("command_timeout")> <DataMember(Name:="CommandTimeout", EmitDefaultValue:=False)> Protected m_CommandTimeout As Short

    ''' <summary>The types of Result to apply this search configuration to</summary>
    <DataMember(Name:="ResultConfigurations", EmitDefaultValue:=False)> Protected m_ResultConfigurations As List(Of SearchResult)

    ''' <summary>Search Trigger Type</summary>
    <DataField("fraudpreventionsearchtriggertype_id")> <DataMember(Name:="SearchTriggerTypeId", EmitDefaultValue:=False)> Protected m_SearchTriggerTypeId As SearchTriggerType

#Region " CONSTRUCTORS "

    ''' <summary>
    ''' The constructor is Protected and the class is MustInherit, so CoreSearch itself cannot meet
    ''' the New constraint of Create; T has to be a concrete subclass such as EntitySearch or
    ''' VinSearch.
    ''' </summary>
    Protected Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " PUBLIC PROPERTIES "

    Public Property Active() As Boolean Implements ICoreSearch.Active
        Get
            Return m_Active
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Active, value, "Active", True)
        End Set
    End Property

    Public Property CommandTimeout() As Short Implements ICoreSearch.CommandTimeout
        Get
            Return m_CommandTimeout
        End Get
        Set(ByVal value As Short)
            SetFieldValue(m_CommandTimeout, value, "CommandTimeout", True)
        End Set
    End Property

    Public Property ResultConfigurations() As List(Of SearchResult) Implements ICoreSearch.ResultConfigurations
        Get
            Return m_ResultConfigurations
        End Get
        Set(ByVal value As List(Of SearchResult))
            SetFieldValue(m_ResultConfigurations, value, "ResultConfigurations", True)
        End Set
    End Property

    Public Property SearchTriggerTypeId() As SearchTriggerType Implements ICoreSearch.SearchTriggerTypeId
        Get
            Return m_SearchTriggerTypeId
        End Get
        Set(ByVal value As SearchTriggerType)
            SetFieldValue(m_SearchTriggerTypeId, value, "SearchTriggerTypeId", True)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Works only through ICoreSearch, so it fills just the shared fields. For example, Create(Of
    ''' VinSearch)() returns a VinSearch with Active True and CommandTimeout 120, while its lists
    ''' stay Nothing and every other field stays at its default.
    ''' </summary>
    Public Shared Function Create(Of T As {ICoreSearch, New})() As T
        Dim search As New T()
        search.Active = True

        search.CommandTimeout = 120

        Return search
    End Function

    ''' <summary>
    ''' Shows only the trigger type, with its text taken from GetDescription. EntitySearch and
    ''' VinSearch override this to add their search type.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return $"SearchTriggerTypeId: [{SearchTriggerTypeId.GetDescription}]"
    End Function

End Class
End Namespace
