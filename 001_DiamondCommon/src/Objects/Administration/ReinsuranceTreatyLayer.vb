' Maps one reinsurance treaty layer row of the ReinsuranceTreatyLayer table on Connection_Company
' to an object that carries both DataField column mappings and DataMember contract names. Every
' scalar setter calls the inherited SetFieldValue with True, while the four child collection
' setters pass False; each collection getter creates an empty collection on first read. The
' Children property registers those four collections by name, with getter and setter delegates, so
' the base class can reach them generically. The serialization callbacks leave a blank
' ParticipantName as Nothing on the wire but as String.Empty in memory.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

  <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <DataLoader("Connection_Company", "ReinsuranceTreatyLayer")>
  <DataTable("Connection_Company", "ReinsuranceTreatyLayer", "", "reinsurancetreaty_id", "reinsurancetreatylayer_num"),
  DataFieldMissing("added_date")>
  Partial Public Class ReinsuranceTreatyLayer
    Inherits InsTableObject


#Region " Constructors "

    ''' <summary>
    ''' No field is initialized here, so the collections stay Nothing until their getters first run,
    ''' and ParticipantName stays Nothing until a serialization callback replaces it.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

#End Region

#Region " Fields "

    ''' <summary>
    ''' With EmitDefaultValue False on every member, a DataContractSerializer omits any field still
    ''' at its type default, so a layer with treaty id 0 and layer number 0 is written without
    ''' either element and reads back with both at 0.
    ''' </summary>
    <DataField("reinsurancetreaty_id"), DataMember(name:="ReinsuranceTreatyId", EmitDefaultValue:=False)>
    Protected m_ReinsuranceTreatyId As Integer
    <DataField("reinsurancetreatylayer_num"), DataMember(name:="ReinsuranceTreatyLayerNum", EmitDefaultValue:=False)>
    Protected m_ReinsuranceTreatyLayerNum As Integer
    <DataField("premium_percent"), DataMember(name:="PremiumPercent", EmitDefaultValue:=False)>
    Protected m_PremiumPercent As Decimal
    <DataField("retention_amount"), DataMember(name:="RetentionAmount", EmitDefaultValue:=False)>
    Protected m_RetentionAmount As Decimal
    <DataField("layer_participation_limit"), DataMember(name:="LayerParticipationLimit", EmitDefaultValue:=False)>
    Protected m_LayerParticipationLimit As Decimal
    <DataField("aggregate_retention_amount"), DataMember(name:="AggregateRetentionAmount", EmitDefaultValue:=False)>
    Protected m_AggregateRetentionAmount As Decimal
    <DataField("ceded_company_participation_percentage"), DataMember(name:="CededCompanyParticipationPercentage", EmitDefaultValue:=False)>
    Protected m_CededCompanyParticipationPercentage As Decimal
    <DataField("participant_name"), DataMember(name:="ParticipantName", EmitDefaultValue:=False)>
    Protected m_ParticipantName As String
    ''' <summary>
    ''' Unlike most fields, this one and m_DetailStatusCodeId are Private, so a derived class must
    ''' use ReinsuranceTypeId and DetailStatusCode to change them.
    ''' </summary>
    <DataField("reinsurancetype_id"), DataMember(name:="ReinsuranceTypeId", EmitDefaultValue:=False)>
    Private m_reinsurancetype_id As Integer
    <DataField("reinsurancelayertype_id"), DataMember(name:="ReinsuranceLayerTypeId", EmitDefaultValue:=False)>
    Protected m_ReinsuranceLayerTypeId As Integer
    ''' <summary>
    ''' The column is reinsurance_liability, while the contract and property name is
    ''' ReinsurerLiability, so a rename on one side does not carry to the other.
    ''' </summary>
    <DataField("reinsurance_liability"), DataMember(name:="ReinsurerLiability", EmitDefaultValue:=False)>
    Protected m_ReinsurerLiability As Decimal
    ''' <summary>
    ''' The detailstatuscode_id column maps to an IdValue rather than an Integer, and the contract
    ''' name DetailStatusCode drops the Id suffix the field uses.
    ''' </summary>
    <DataField("detailstatuscode_id"), DataMember(name:="DetailStatusCode", EmitDefaultValue:=False)>
    Private m_DetailStatusCodeId As IdValue

#End Region

#Region " Properties "

    Public Property ReinsuranceTreatyId() As Integer
      Get
        Return m_ReinsuranceTreatyId
      End Get
      Set(value As Integer)
        ' Scalar setters pass True as the last argument, and the collection setters below pass
        ' False, so keep that split when adding a property of either kind.
        SetFieldValue(Of Integer)(m_ReinsuranceTreatyId, value, "ReinsuranceTreatyId", True)
      End Set
    End Property
    Public Property ReinsuranceTreatyLayerNum() As Integer
      Get
        Return m_ReinsuranceTreatyLayerNum
      End Get
      Set(value As Integer)
        SetFieldValue(Of Integer)(m_ReinsuranceTreatyLayerNum, value, "ReinsuranceTreatyLayerNum", True)
      End Set
    End Property
    Public Property PremiumPercent() As Decimal
      Get
        Return m_PremiumPercent
      End Get
      Set(value As Decimal)
        SetFieldValue(Of Decimal)(m_PremiumPercent, value, "PremiumPercent", True)
      End Set
    End Property
    Public Property RetentionAmount() As Decimal
      Get
        Return m_RetentionAmount
      End Get
      Set(value As Decimal)
        SetFieldValue(Of Decimal)(m_RetentionAmount, value, "RetentionAmount", True)
      End Set
    End Property
    Public Property LayerParticipationLimit() As Decimal
      Get
        Return m_LayerParticipationLimit
      End Get
      Set(value As Decimal)
        SetFieldValue(Of Decimal)(m_LayerParticipationLimit, value, "LayerParticipationLimit", True)
      End Set
    End Property
    Public Property AggregateRetentionAmount() As Decimal
      Get
        Return m_AggregateRetentionAmount
      End Get
      Set(value As Decimal)
        SetFieldValue(Of Decimal)(m_AggregateRetentionAmount, value, "AggregateRetentionAmount", True)
      End Set
    End Property
    Public Property CededCompanyParticipationPercentage() As Decimal
      Get
        Return m_CededCompanyParticipationPercentage
      End Get
      Set(value As Decimal)
        SetFieldValue(Of Decimal)(m_CededCompanyParticipationPercentage, value, "CededCompanyParticipationPercentage", True)
      End Set
    End Property
    Public Property ParticipantName() As String
      Get
        Return m_ParticipantName
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_ParticipantName, value, "ParticipantName", True)
      End Set
    End Property
    Public Property ReinsuranceTypeId() As Integer
      Get
        Return m_reinsurancetype_id
      End Get
      Set(value As Integer)
        SetFieldValue(Of Integer)(m_reinsurancetype_id, value, "ReinsuranceTypeId", True)
      End Set
    End Property
    Public Property ReinsuranceLayerTypeId() As Integer
      Get
        Return m_ReinsuranceLayerTypeId
      End Get
      Set(value As Integer)
        SetFieldValue(Of Integer)(m_ReinsuranceLayerTypeId, value, "ReinsuranceLayerTypeId", True)
      End Set
    End Property
    Public Property ReinsurerLiability() As Decimal
      Get
        Return m_ReinsurerLiability
      End Get
      Set(value As Decimal)
        SetFieldValue(Of Decimal)(m_ReinsurerLiability, value, "ReinsurerLiability", True)
      End Set
    End Property
    Public Property DetailStatusCode() As IdValue
      Get
        Return m_DetailStatusCodeId
      End Get
      Set(value As IdValue)
        SetFieldValue(Of IdValue)(m_DetailStatusCodeId, value, "DetailStatusCode", True)
      End Set
    End Property
    ''' <summary>
    ''' Lazy creation means callers never get Nothing, but reading the property also fills the
    ''' backing field, which is then written as an empty element instead of being omitted.
    ''' </summary>
    Public Property ReinsuranceTreatyCoverages() As InsCollection(Of ReinsuranceTreatyCoverageLink)
      Get
        If m_ReinsuranceTreatyCoverages Is Nothing Then
          m_ReinsuranceTreatyCoverages = New InsCollection(Of ReinsuranceTreatyCoverageLink)()
        End If
        Return m_ReinsuranceTreatyCoverages
      End Get
      Set(value As InsCollection(Of ReinsuranceTreatyCoverageLink))
        SetFieldValue(Of InsCollection(Of ReinsuranceTreatyCoverageLink))(m_ReinsuranceTreatyCoverages, value, "ReinsuranceTreatyCoverages", False)
      End Set
    End Property
    Public Property ReinsuranceFacultativeCoverages() As InsCollection(Of ReinsuranceFacultativeCoverageLink)
      Get
        If m_ReinsuranceFacultativeCoverages Is Nothing Then
          m_ReinsuranceFacultativeCoverages = New InsCollection(Of ReinsuranceFacultativeCoverageLink)()
        End If
        Return m_ReinsuranceFacultativeCoverages
      End Get
      Set(value As InsCollection(Of ReinsuranceFacultativeCoverageLink))
        SetFieldValue(Of InsCollection(Of ReinsuranceFacultativeCoverageLink))(m_ReinsuranceFacultativeCoverages, value, "ReinsuranceFacultativeCoverages", False)
      End Set
    End Property
    Public Property ReinsuranceTreatyCompanyStateLobLinks() As InsCollection(Of ReinsuranceTreatyCompanyStateLobLink)
      Get
        If m_ReinsuranceTreatyCompanyStateLobLinks Is Nothing Then
          m_ReinsuranceTreatyCompanyStateLobLinks = New InsCollection(Of ReinsuranceTreatyCompanyStateLobLink)()
        End If
        Return m_ReinsuranceTreatyCompanyStateLobLinks
      End Get
      Set(value As InsCollection(Of ReinsuranceTreatyCompanyStateLobLink))
        SetFieldValue(Of InsCollection(Of ReinsuranceTreatyCompanyStateLobLink))(m_ReinsuranceTreatyCompanyStateLobLinks, value, "ReinsuranceTreatyCompanyStateLobLinks", False)
      End Set
    End Property
    Public Property ReinsuranceTreatyParticipantInfo() As InsCollection(Of ReinsuranceTreatyParticipantInfo)
      Get
        If m_ReinsuranceTreatyParticipantInfo Is Nothing Then
          m_ReinsuranceTreatyParticipantInfo = New InsCollection(Of ReinsuranceTreatyParticipantInfo)()
        End If
        Return m_ReinsuranceTreatyParticipantInfo
      End Get
      Set(value As InsCollection(Of ReinsuranceTreatyParticipantInfo))
        SetFieldValue(Of InsCollection(Of ReinsuranceTreatyParticipantInfo))(m_ReinsuranceTreatyParticipantInfo, value, "ReinsuranceTreatyParticipantInfo", False)
      End Set
    End Property
#End Region

#Region " Children "

    ''' <summary>
    ''' NonSerialized keeps the cached registry out of formatter serialization, and with no
    ''' DataMember it is also left out of the contract, so after any round trip it is Nothing and
    ''' the Children getter rebuilds it.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of ReinsuranceTreatyLayer)
    ''' <summary>
    ''' These collections have DataMember but no DataField, so they travel in the contract but are
    ''' not mapped to columns of the ReinsuranceTreatyLayer table.
    ''' </summary>
    <DataMember(Name:="ReinsuranceFacultativeCoverages", EmitDefaultValue:=False)>
    Private m_ReinsuranceFacultativeCoverages As InsCollection(Of ReinsuranceFacultativeCoverageLink)
    <DataMember(Name:="ReinsuranceTreatyCompanyStateLobLinks", EmitDefaultValue:=False)>
    Private m_ReinsuranceTreatyCompanyStateLobLinks As InsCollection(Of ReinsuranceTreatyCompanyStateLobLink)
    <DataMember(Name:="ReinsuranceTreatyCoverages", EmitDefaultValue:=False)>
    Private m_ReinsuranceTreatyCoverages As InsCollection(Of ReinsuranceTreatyCoverageLink)
    <DataMember(Name:="ReinsuranceTreatyParticipantInfo", EmitDefaultValue:=False)>
    Private m_ReinsuranceTreatyParticipantInfo As InsCollection(Of ReinsuranceTreatyParticipantInfo)
    ''' <summary>
    ''' Builds the registry once per instance and caches it, and each getter delegate reads through
    ''' the public property, so fetching a child through the registry creates its collection if it
    ''' is still Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
      Get
        If m_Children Is Nothing Then
          ' The base class's Children is handed to the new registry rather than discarded.
          m_Children = New Children(Of ReinsuranceTreatyLayer)(MyBase.Children)
          ' Each entry pairs a name with a getter lambda and a setter lambda, where x is the layer
          ' and y is the new collection; the setter assigns through the property, so SetFieldValue
          ' runs there too.
          m_Children.Add(Of InsCollection(Of ReinsuranceTreatyCompanyStateLobLink))("ReinsuranceTreatyCompanyStateLobLinks", Function(x) x.ReinsuranceTreatyCompanyStateLobLinks, Sub(x, y) x.ReinsuranceTreatyCompanyStateLobLinks = y)
          m_Children.Add(Of InsCollection(Of ReinsuranceTreatyCoverageLink))("ReinsuranceTreatyCoverages", Function(x) x.ReinsuranceTreatyCoverages, Sub(x, y) x.ReinsuranceTreatyCoverages = y)
          m_Children.Add(Of InsCollection(Of ReinsuranceFacultativeCoverageLink))("ReinsuranceFacultativeCoverages", Function(x) x.ReinsuranceFacultativeCoverages, Sub(x, y) x.ReinsuranceFacultativeCoverages = y)
          m_Children.Add(Of InsCollection(Of ReinsuranceTreatyParticipantInfo))("ReinsuranceTreatyParticipantInfo", Function(x) x.ReinsuranceTreatyParticipantInfo, Sub(x, y) x.ReinsuranceTreatyParticipantInfo = y)
        End If
        Return m_Children
      End Get
    End Property

#End Region

#Region " Serialization Callbacks "

    ''' <summary>
    ''' A blank or whitespace-only name becomes Nothing just before writing, so EmitDefaultValue
    ''' False drops the ParticipantName element; for example, a name of three spaces is not written
    ''' at all.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If String.IsNullOrWhiteSpace(m_ParticipantName) Then
        m_ParticipantName = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Runs after writing and puts String.Empty back where Nothing was left, so a name of three
    ''' spaces reads back as an empty string on this same instance once it has been serialized.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_ParticipantName Is Nothing Then
        m_ParticipantName = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' An absent element leaves the field Nothing after reading, and this restores String.Empty, so
    ''' both sides of a round trip see the same empty name.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_ParticipantName Is Nothing Then
        m_ParticipantName = String.Empty
      End If
    End Sub

#End Region

  End Class

End Namespace
