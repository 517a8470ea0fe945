' Carries one row of ceded and written reinsurance premium figures, identified by the nine columns
' listed in its DataTable attribute. It can be serialized both through Serializable and through
' data contracts. Every property follows one pattern: the getter returns the protected field, and
' the setter hands the field, the value and a name string to the inherited SetFieldValue. Column
' names come from DataField and wire names from DataMember, and the names for one value do not
' always agree. Edits must keep the attribute strings, the field and the SetFieldValue name in
' step. The constructor only seeds PolicyNumber, and every numeric field starts at its type
' default.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Reinsurance
''' <summary>
''' The nine-column array uses the same strings as the DataField attributes on PolicyId, RenewalVer,
''' CoverageNum, UnitNum, ReinsuranceTreatyId, ReinsuranceTreatyLayerNum, ASLId, MajorPerilId and
''' ReinsuranceParticipantInfoNum, though in a different order from the field declarations. Renaming
''' one of those columns means changing it in both places.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "EOPReinsurancePremium", "",
        New String() {"policy_id", "renewal_ver", "coverage_num", "unit_num", "reinsurancetreaty_id", "reinsurancetreatylayer_num", "asl_id", "majorperil_id", "reinsuranceparticipantinfo_num"})> _
Public Class ReinsurancePremium
    Inherits InsTableObject

#Region "  Class Data  "
    <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer

    ''' <summary>
    ''' policy_number and coveragecode_id are the only DataField entries in this class given the
    ''' extra True argument, and neither is in the DataTable array.
    ''' </summary>
    <DataField("policy_number", True), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
    Protected m_PolicyNumber As String

    <DataField("renewal_ver"), DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
    Protected m_RenewalVer As Integer

    <DataField("coverage_num"), DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> _
    Protected m_CoverageNum As Integer

    <DataField("coveragecode_id", True), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
    Protected m_CoverageCodeId As Integer

    <DataField("unit_num"), DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
    Protected m_UnitNum As Integer

    <DataField("reinsurancetreaty_id"), DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceTreatyId As Integer

    <DataField("reinsurancetreatylayer_num"), DataMember(Name:="ReinsuranceTreatyLayerNum", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceTreatyLayerNum As Integer

    <DataField("reinsuranceparticipantinfo_num"), DataMember(Name:="ReinsuranceParticipantInfoNum", EmitDefaultValue:=False)> _
    Protected m_ReinsuranceParticipantInfoNum As Integer

    ''' <summary>
    ''' The column is tiv_amount, while the serialized member and the property both use the shorter
    ''' name TIV.
    ''' </summary>
    <DataField("tiv_amount"), DataMember(Name:="TIV", EmitDefaultValue:=False)> _
    Protected m_TIV As Decimal

    <DataField("asl_id"), DataMember(Name:="ASLId", EmitDefaultValue:=False)> _
    Protected m_ASLId As Integer

    <DataField("majorperil_id"), DataMember(Name:="MajorPerilId", EmitDefaultValue:=False)> _
    Protected m_MajorPerilId As Integer

    ''' <summary>
    ''' Every Decimal amount here has EmitDefaultValue off, so a CededPremium of 0 is not written
    ''' out. A reader that finds no such member leaves the field at 0, which gives back the same
    ''' value.
    ''' </summary>
    <DataField("ceded_premium"), DataMember(Name:="CededPremium", EmitDefaultValue:=False)> _
    Protected m_CededPremium As Decimal

    <DataField("ceded_premium_mtd"), DataMember(Name:="CededPremiumMTD", EmitDefaultValue:=False)> _
    Protected m_CededPremiumMTD As Decimal

    <DataField("ceded_commission"), DataMember(Name:="CededCommission", EmitDefaultValue:=False)> _
    Protected m_CededCommission As Decimal

    <DataField("ceded_commission_mtd"), DataMember(Name:="CededCommissionMTD", EmitDefaultValue:=False)> _
    Protected m_CededCommissionMTD As Decimal

    ''' <summary>
    ''' This value is stored in column ceded_premium_unearned and serialized as CededUnearned, but
    ''' it is read and written through the CededPremiumUnearned property below.
    ''' </summary>
    <DataField("ceded_premium_unearned"), DataMember(Name:="CededUnearned", EmitDefaultValue:=False)> _
    Protected m_CededUnearned As Decimal

    <DataField("premium_written_mtd"), DataMember(Name:="PremiumWrittenMTD", EmitDefaultValue:=False)> _
    Protected m_PremiumWrittenMTD As Decimal

    <DataField("premium_earned_mtd"), DataMember(Name:="PremiumEarnedMTD", EmitDefaultValue:=False)> _
    Protected m_PremiumEarnedMTD As Decimal

    <DataField("premium_unearned"), DataMember(Name:="PremiumUnearned", EmitDefaultValue:=False)> _
    Protected m_PremiumUnearned As Decimal
#End Region

    ''' <summary>
    ''' Only PolicyNumber needs seeding, because String is the one reference-typed field and would
    ''' otherwise be Nothing. The Integer and Decimal fields already start at 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' An empty string is still written out, since only Nothing counts as the default, so
        ' PolicyNumber survives a round trip as empty. DataContractSerializer builds objects
        ' without running this constructor, so a message with no PolicyNumber member leaves the
        ' field Nothing.
        m_PolicyNumber = String.Empty
    End Sub

#Region "  Class Properties  "
    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            ' Every setter in this class passes True as the last SetFieldValue argument.
            SetFieldValue(m_PolicyId, Value, "PolicyId", True)
        End Set
    End Property

    Public Property PolicyNumber() As String
        Get
            Return m_PolicyNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
        End Set
    End Property

    Public Property RenewalVer() As Integer
        Get
            Return m_RenewalVer
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_RenewalVer, Value, "RenewalVer", True)
        End Set
    End Property

    Public Property CoverageNum() As Integer
        Get
            Return m_CoverageNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_CoverageNum, Value, "CoverageNum", True)
        End Set
    End Property

    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_CoverageCodeId, Value, "CoverageCodeId", True)
        End Set
    End Property

    Public Property UnitNum() As Integer
        Get
            Return m_UnitNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_UnitNum, Value, "UnitNum", True)
        End Set
    End Property

    Public Property ReinsuranceTreatyId() As Integer
        Get
            Return m_ReinsuranceTreatyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ReinsuranceTreatyId, Value, "ReinsuranceTreatyId", True)
        End Set
    End Property

    Public Property ReinsuranceTreatyLayerNum() As Integer
        Get
            Return m_ReinsuranceTreatyLayerNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ReinsuranceTreatyLayerNum, Value, "ReinsuranceTreatyLayerNum", True)
        End Set
    End Property

    Public Property ReinsuranceParticipantInfoNum() As Integer
        Get
            Return m_ReinsuranceParticipantInfoNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ReinsuranceParticipantInfoNum, Value, "ReinsuranceParticipantInfoNum", True)
        End Set
    End Property

    Public Property TIV() As Decimal
        Get
            Return m_TIV
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_TIV, Value, "TIV", True)
        End Set
    End Property

    Public Property ASLId() As Integer
        Get
            Return m_ASLId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ASLId, Value, "ASLId", True)
        End Set
    End Property

    Public Property MajorPerilId() As Integer
        Get
            Return m_MajorPerilId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_MajorPerilId, Value, "MajorPerilId", True)
        End Set
    End Property

    Public Property CededPremium() As Decimal
        Get
            Return m_CededPremium
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_CededPremium, Value, "CededPremium", True)
        End Set
    End Property

    Public Property CededPremiumMTD() As Decimal
        Get
            Return m_CededPremiumMTD
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_CededPremiumMTD, Value, "CededPremiumMTD", True)
        End Set
    End Property

    Public Property CededCommission() As Decimal
        Get
            Return m_CededCommission
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_CededCommission, Value, "CededCommission", True)
        End Set
    End Property

    Public Property CededCommissionMTD() As Decimal
        Get
            Return m_CededCommissionMTD
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_CededCommissionMTD, Value, "CededCommissionMTD", True)
        End Set
    End Property

    ''' <summary>
    ''' The name handed to SetFieldValue is CededUnearned, matching the field and serialized member
    ''' rather than this property's name. Anything that looks this value up by name must use
    ''' CededUnearned.
    ''' </summary>
    Public Property CededPremiumUnearned() As Decimal
        Get
            Return m_CededUnearned
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_CededUnearned, Value, "CededUnearned", True)
        End Set
    End Property

    Public Property PremiumWrittenMTD() As Decimal
        Get
            Return m_PremiumWrittenMTD
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_PremiumWrittenMTD, Value, "PremiumWrittenMTD", True)
        End Set
    End Property

    Public Property PremiumEarnedMTD() As Decimal
        Get
            Return m_PremiumEarnedMTD
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_PremiumEarnedMTD, Value, "PremiumEarnedMTD", True)
        End Set
    End Property

    Public Property PremiumUnearned() As Decimal
        Get
            Return m_PremiumUnearned
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_PremiumUnearned, Value, "PremiumUnearned", True)
        End Set
    End Property

#End Region

#Region " Working Storage: OnSerializing, OnSerialized, OnDeserialized "
    ''' <summary>
    ''' The serializer calls these callbacks before writing, after writing and after reading an
    ''' instance. Their bodies are empty, so the object is written and restored exactly as its
    ''' fields stand. Logic that must adjust fields around serialization belongs here.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub
#End Region

End Class
End Namespace
