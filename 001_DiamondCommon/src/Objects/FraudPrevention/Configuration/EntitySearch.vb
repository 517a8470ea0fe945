' Configuration for a fraud-prevention search against entities. To CoreSearch it adds whether
' driver's license and tax numbers are included, which entity search type applies and which
' transaction types it covers. The DataTable attribute binds the class to its config table, and
' the trailing list there repeats the column names of SearchTypeId and the inherited
' SearchTriggerTypeId. Setters go through SetFieldValue as in the base, and CoreSearch.Create(Of
' EntitySearch)() yields an active instance with a timeout of 120.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.FraudPrevention
Imports Diamond.Common.Enums.FraudPrevention.EntitySearchType

Namespace Objects.FraudPrevention.Configuration
<[Serializable]()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention/Configuration")> _
<KnownType(GetType(Common.Enums.TransType))> _
<DataTable("Connection_Diamond", "FraudPreventionEntitySearchConfig", "", New String() {"fraudpreventionentitysearchtype_id", "fraudpreventionsearchtriggertype_id"})> _
<DataFieldMissing("added_date")> _
Public Class EntitySearch
    Inherits CoreSearch

    ''' <summary>Search Driver's License Number yes or no</summary>
    <DataField("include_dln")> <DataMember(Name:="IncludeDriverLicenseNumber", EmitDefaultValue:=False)> Protected m_IncludeDriverLicenseNumber As Boolean

    ''' <summary>Search Tax Number yes or no</summary>
    <DataField("include_tax_number")> <DataMember(Name:="IncludeTaxNumber", EmitDefaultValue:=False)> Protected m_IncludeTaxNumber As Boolean

    ''' <summary>Search Type</summary>
    <DataField("fraudpreventionentitysearchtype_id")> <DataMember(Name:="SearchTypeId", EmitDefaultValue:=False)> Protected m_SearchTypeId As EntitySearchType

    ''' <summary>The types of Transactions to apply this search configuration to</summary>
    <DataMember(Name:="TransactionTypes", EmitDefaultValue:=False)> Protected m_TransactionTypes As List(Of Common.Enums.TransType)

#Region " CONSTRUCTORS "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " PUBLIC PROPERTIES "

    Public Property IncludeDriverLicenseNumber() As Boolean
        Get
            Return m_IncludeDriverLicenseNumber
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_IncludeDriverLicenseNumber, value, "IncludeDriverLicenseNumber", True)
        End Set
    End Property

    Public Property IncludeTaxNumber() As Boolean
        Get
            Return m_IncludeTaxNumber
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_IncludeTaxNumber, value, "IncludeTaxNumber", True)
        End Set
    End Property

    Public Property SearchTypeId() As EntitySearchType
        Get
            Return m_SearchTypeId
        End Get
        Set(ByVal value As EntitySearchType)
            SetFieldValue(m_SearchTypeId, value, "SearchTypeId", True)
        End Set
    End Property

    Public Property TransactionTypes() As List(Of Common.Enums.TransType)
        Get
            Return m_TransactionTypes
        End Get
        Set(ByVal value As List(Of Common.Enums.TransType))
            SetFieldValue(m_TransactionTypes, value, "TransactionTypes", True)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Formats as "SearchTypeId [x] SearchTriggerTypeId: [y]", with x and y taken from
    ''' GetDescription on each enum value.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return $"SearchTypeId [{SearchTypeId.GetDescription}] SearchTriggerTypeId: [{SearchTriggerTypeId.GetDescription}]"
    End Function

End Class
End Namespace
