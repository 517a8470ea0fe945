' A value type holding, for one fraud-prevention search, whether it was attempted, a count, the
' result action type, the trigger type and a help-queue flag. As a Structure it does not inherit
' InsTableObject, and its setters assign fields directly instead of using SetFieldValue. Each
' assignment or by-value pass copies the whole structure, so changing a copy leaves the original
' unchanged.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.FraudPrevention

Namespace Objects.FraudPrevention
<System.Serializable()> _
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention")> _
<System.Runtime.Serialization.KnownType(GetType(SearchTriggerType))> _
Public Structure SearchResult

    <System.Runtime.Serialization.DataMember(Name:="Attempted", EmitDefaultValue:=False)> Private m_Attempted As Boolean
    ''' <summary>
    ''' Defaults to 0 with Attempted False. Both defaults are left out of serialized output, so a
    ''' receiver sees a missing member and reads back 0 or False.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Count", EmitDefaultValue:=False)> Private m_Count As Integer
    <System.Runtime.Serialization.DataMember(Name:="SearchResultActionTypeId", EmitDefaultValue:=False)> Private m_SearchResultActionTypeId As SearchResultActionType
    ''' <summary>
    ''' The wire name is SearchConfigId even though the field holds a SearchTriggerType. Serialized
    ''' data uses that name, so changing it breaks compatibility with existing payloads.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="SearchConfigId", EmitDefaultValue:=False)> Private m_SearchTriggerTypeId As SearchTriggerType
    <System.Runtime.Serialization.DataMember(Name:="TransferToHelpQueue", EmitDefaultValue:=False)> Private m_TransferToHelpQueue As Boolean

    Public Property Attempted() As Boolean
        Get
            Return m_Attempted
        End Get
        Set(ByVal value As Boolean)
            m_Attempted = value
        End Set
    End Property

    Public Property Count() As Integer
        Get
            Return m_Count
        End Get
        Set(ByVal value As Integer)
            m_Count = value
        End Set
    End Property

    Public Property SearchResultActionTypeId() As SearchResultActionType
        Get
            Return m_SearchResultActionTypeId
        End Get
        Set(ByVal value As SearchResultActionType)
            m_SearchResultActionTypeId = value
        End Set
    End Property

    Public Property SearchTriggerTypeId() As SearchTriggerType
        Get
            Return m_SearchTriggerTypeId
        End Get
        Set(ByVal value As SearchTriggerType)
            m_SearchTriggerTypeId = value
        End Set
    End Property

    Public Property TransferToHelpQueue() As Boolean
        Get
            Return m_TransferToHelpQueue
        End Get
        Set(ByVal value As Boolean)
            m_TransferToHelpQueue = value
        End Set
    End Property

    ''' <summary>
    ''' For example, a Count of 3 renders as "Count: 3 SearchTriggerTypeId: [y]", with y taken from
    ''' GetDescription.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return $"Count: {Count.ToString} SearchTriggerTypeId: [{SearchTriggerTypeId.GetDescription}]"
    End Function

End Structure

End Namespace
