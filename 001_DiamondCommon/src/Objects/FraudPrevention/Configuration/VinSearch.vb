' VIN search configuration that adds to CoreSearch a list of integer body types and two day
' counts, one for history and one for quotes, both stored as Short. The DataTable attribute binds
' it to its config table. The trailing list there names only the trigger type column, because,
' unlike EntitySearch, there is no search type field.
Imports System.Runtime.Serialization

Namespace Objects.FraudPrevention.Configuration
<[Serializable]()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention/Configuration")> _
<KnownType(GetType(Common.Enums.TransType))> _
<Attributes.DataTable("Connection_Diamond", "FraudPreventionVinSearchConfig", "", New String() {"fraudpreventionsearchtriggertype_id"})> _
<Attributes.DataFieldMissing("added_date")> _
Public Class VinSearch
    Inherits CoreSearch

    ''' <summary>Body Types</summary>
    <System.Runtime.Serialization.DataMember(Name:="BodyTypes", EmitDefaultValue:=False)> Protected m_BodyTypes As List(Of Integer)

    ''' <summary>Number of days to check for history.</summary>
    <Attributes.DataField("history_days")> <System.Runtime.Serialization.DataMember(Name:="HistoryDays", EmitDefaultValue:=False)> Protected m_HistoryDays As Short

    ''' <summary>Number of days to check for quotes.</summary>
    <Attributes.DataField("quote_days")> <System.Runtime.Serialization.DataMember(Name:="QuoteDays", EmitDefaultValue:=False)> Protected m_QuoteDays As Short

#Region " CONSTRUCTORS "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " PUBLIC PROPERTIES "

    Public Property BodyTypes() As List(Of Integer)
        Get
            Return m_BodyTypes
        End Get
        Set(ByVal value As List(Of Integer))
            SetFieldValue(m_BodyTypes, value, "BodyTypes", True)
        End Set
    End Property

    Public Property HistoryDays() As Short
        Get
            Return m_HistoryDays
        End Get
        Set(ByVal value As Short)
            SetFieldValue(m_HistoryDays, value, "HistoryDays", True)
        End Set
    End Property

    Public Property QuoteDays() As Short
        Get
            Return m_QuoteDays
        End Get
        Set(ByVal value As Short)
            SetFieldValue(m_QuoteDays, value, "QuoteDays", True)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Writes VIN as a literal because the class has no SearchTypeId, giving "SearchTypeId [VIN]
    ''' SearchTriggerTypeId: [y]".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return $"SearchTypeId [VIN] SearchTriggerTypeId: [{SearchTriggerTypeId.GetDescription}]"
    End Function

End Class
End Namespace
