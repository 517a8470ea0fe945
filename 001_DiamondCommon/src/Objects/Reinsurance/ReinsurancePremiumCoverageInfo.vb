' Carries one row of premium figures for a policy coverage and unit: renewal, coverage, unit,
' ASLId, MajorPerilId and CompanyStateLobId identifiers, an effective date and three Decimal
' premium amounts. It follows the same field, DataField and DataMember layout as
' ReinsurancePremium. It has no DataTable attribute and no ceded, treaty or participant fields.
' Getters return fields directly, and setters go through the inherited SetFieldValue with the
' property name.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Namespace Objects.Reinsurance
''' <summary>
''' Unlike ReinsurancePremium, no DataTable or DataLoader attribute is applied here. No table name
''' or column list is declared for this class, even though its fields carry DataField column names.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ReinsurancePremiumCoverageInfo
    Inherits InsTableObject

#Region "  Class Data  "
    <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer
    <DataField("renewal_ver"), DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
    Protected m_RenewalVer As Integer
    <DataField("companystatelob_id"), DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Protected m_CompanyStateLobId As Integer
    ''' <summary>
    ''' policy_number has no True flag here, whereas the same column in ReinsurancePremium has one.
    ''' coveragecode_id below is the only DataField in this class with that flag.
    ''' </summary>
    <DataField("policy_number"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
    Protected m_PolicyNumber As String
    ''' <summary>
    ''' EffectiveDate is a Date structure, so with EmitDefaultValue off an unset date, which holds
    ''' the Date default, is omitted when serialized. On reading it comes back as that same default,
    ''' so an unset date and the default value cannot be told apart.
    ''' </summary>
    <DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
    Protected m_EffectiveDate As Date
    <DataField("coverage_num"), DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> _
    Protected m_CoverageNum As Integer
    <DataField("coveragecode_id", True), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
    Protected m_CoverageCodeId As Integer
    <DataField("unit_num"), DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
    Protected m_UnitNum As Integer
    <DataField("asl_id"), DataMember(Name:="ASLId", EmitDefaultValue:=False)> _
    Protected m_ASLId As Integer
    <DataField("majorperil_id"), DataMember(Name:="MajorPerilId", EmitDefaultValue:=False)> _
    Protected m_MajorPerilId As Integer
    ''' <summary>
    ''' With EmitDefaultValue off, a zero amount such as a PremiumUnearned of 0 is not written. A
    ''' reader leaves the field at 0, so the round trip preserves it.
    ''' </summary>
    <DataField("premium_written_mtd"), DataMember(Name:="PremiumWrittenMTD", EmitDefaultValue:=False)> _
    Protected m_PremiumWrittenMTD As Decimal
    <DataField("premium_earned_mtd"), DataMember(Name:="PremiumEarnedMTD", EmitDefaultValue:=False)> _
    Protected m_PremiumEarnedMTD As Decimal
    <DataField("premium_unearned"), DataMember(Name:="PremiumUnearned", EmitDefaultValue:=False)> _
    Protected m_PremiumUnearned As Decimal
#End Region

    ''' <summary>
    ''' PolicyNumber is the only reference-typed field and is seeded to an empty string.
    ''' DataContractSerializer skips this constructor, so a message lacking PolicyNumber yields
    ''' Nothing instead.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        m_PolicyNumber = String.Empty
    End Sub

#Region "  Class Properties  "
    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyId, Value, "PolicyId", True)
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

    Public Property CompanyStateLobId() As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_CompanyStateLobId, Value, "CompanyStateLobId", True)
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

    Public Property EffectiveDate() As Date
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal Value As Date)
            ' No range check is made in this class before the Date reaches SetFieldValue.
            SetFieldValue(m_EffectiveDate, Value, "EffectiveDate", True)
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
    ''' These serializer callbacks run around each write and after each read. Their bodies are
    ''' empty, so the fields are carried exactly as stored.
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
