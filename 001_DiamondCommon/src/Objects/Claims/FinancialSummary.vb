' Carries one row of claim financial figures for a claimant and a coverage: the coverage limit and
' remaining limit, paired reserve and paid or recovered amounts for several categories,
' depreciation amounts and two Rein amounts. Each field maps to a column through DataField and to
' a data-contract member through DataMember, and each setter passes the field, value and property
' name to SetFieldValue. The class derives nothing: RemainingLimit is stored as supplied and is
' never recomputed from CoverageLimits and the paid amounts, and no totals are formed.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
    ''' <summary>
    ''' Only the data contract is declared here, with no DataLoader or DataTable attribute, so this
    ''' class names no table or key column of its own.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="FinancialSummary", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class FinancialSummary
        Inherits InsObject

#Region "Private Variables"
        ''' <summary>
        ''' With EmitDefaultValue:=False, zero amounts and Nothing strings are left out of the
        ''' serialized form; a row with LossPaid = 0 writes no LossPaid member and reads back as 0
        ''' because that is the Decimal default.
        ''' </summary>
        <DataField("claimant_num"), DataMember(name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        <DataField("coveragecode_id"), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer
        ''' <summary>
        ''' Coverage and Claimant have no initializer and there is no deserialization hook, so both
        ''' are Nothing on a new object and after reading a message that omits them; callers must
        ''' handle Nothing here.
        ''' </summary>
        <DataField("coverage_dscr"), DataMember(Name:="Coverage", EmitDefaultValue:=False)>
        Protected m_Coverage As String
        <DataField("claimant_name"), DataMember(Name:="Claimant", EmitDefaultValue:=False)>
        Protected m_Claimant As String

        ''' <summary>
        ''' Serialized names differ from column names (limit is CoverageLimits, coverage_dscr is
        ''' Coverage, claimant_name is Claimant), so renaming a property or DataMember name leaves
        ''' the column mapping unchanged, and the reverse also holds.
        ''' </summary>
        <DataField("limit"), DataMember(name:="CoverageLimits", EmitDefaultValue:=False)>
        Protected m_CoverageLimits As Decimal
        <DataField("limit_remaining"), DataMember(name:="RemainingLimit", EmitDefaultValue:=False)>
        Protected m_RemainingLimit As Decimal

        ''' <summary>
        ''' Reserve and paid amounts come in pairs per category (loss, AO, DCC), each stored
        ''' independently; nothing here checks them against each other or against the limits.
        ''' </summary>
        <DataField("loss_reserve"), DataMember(name:="OSLossReserve", EmitDefaultValue:=False)>
        Protected m_OSLossReserve As Decimal
        <DataField("loss_paid"), DataMember(name:="LossPaid", EmitDefaultValue:=False)>
        Protected m_LossPaid As Decimal
        <DataField("recov_depr"), DataMember(name:="RecovDepr", EmitDefaultValue:=False)>
        Protected m_RecovDepr As Decimal
        <DataField("non_recov_depr"), DataMember(name:="NonRecovDepr", EmitDefaultValue:=False)>
        Protected m_NonRecovDepr As Decimal

        <DataField("ao_reserve"), DataMember(name:="OSAOReserve", EmitDefaultValue:=False)>
        Protected m_OSAOReserve As Decimal
        <DataField("ao_paid"), DataMember(name:="AOPaid", EmitDefaultValue:=False)>
        Protected m_AOPaid As Decimal

        <DataField("dcc_reserve"), DataMember(name:="OSDCCReserve", EmitDefaultValue:=False)>
        Protected m_OSDCCReserve As Decimal
        <DataField("dcc_paid"), DataMember(name:="DCCPaid", EmitDefaultValue:=False)>
        Protected m_DCCPaid As Decimal

        ''' <summary>
        ''' The Name string OSSalavageRecoveryReserve is the serialized member name as it stands;
        ''' changing its spelling in DataMember changes the contract readers see, while the column
        ''' stays salvage_recovery_reserve.
        ''' </summary>
        <DataField("salvage_recovery_reserve"), DataMember(name:="OSSalavageRecoveryReserve", EmitDefaultValue:=False)>
        Protected m_OSSalavageRecoveryReserve As Decimal
        <DataField("salvage_recovery"), DataMember(name:="SalvageRecovery", EmitDefaultValue:=False)>
        Protected m_SalvageRecovery As Decimal
        <DataField("subro_reserve"), DataMember(name:="OSSubrogationReserve", EmitDefaultValue:=False)>
        Protected m_OSSubrogationReserve As Decimal
        <DataField("subro_recovery"), DataMember(name:="SubrogationRecovery", EmitDefaultValue:=False)>
        Protected m_SubrogationRecovery As Decimal

        ''' <summary>
        ''' No DataMember sets Order, so the serializer writes these members alphabetically by name,
        ''' not in the order declared here; reordering fields has no effect on the output.
        ''' </summary>
        <DataField("rein_loss"), DataMember(name:="ReinLoss", EmitDefaultValue:=False)>
        Protected m_ReinLoss As Decimal
        <DataField("rein_exp"), DataMember(name:="ReinExp", EmitDefaultValue:=False)>
        Protected m_ReinExp As Decimal

#End Region

#Region "Public Properties"
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(Value As Integer)
                ' A new property needs this same SetFieldValue call and a DataField plus
                ' DataMember pair on its field to take part in column mapping and serialization.
                SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_CoverageCodeId, Value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property Coverage() As String
            Get
                ' Returns the field as it is, which can be Nothing as noted on the field.
                Return m_Coverage
            End Get
            Set(Value As String)
                SetFieldValue(m_Coverage, Value, "Coverage", True)
            End Set
        End Property

        Public Property Claimant() As String
            Get
                Return m_Claimant
            End Get
            Set(Value As String)
                SetFieldValue(m_Claimant, Value, "Claimant", True)
            End Set
        End Property

        Public Property CoverageLimits() As Decimal
            Get
                Return m_CoverageLimits
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_CoverageLimits, Value, "CoverageLimits", True)
            End Set
        End Property

        Public Property RemainingLimit() As Decimal
            Get
                Return m_RemainingLimit
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_RemainingLimit, Value, "RemainingLimit", True)
            End Set
        End Property

        Public Property OSLossReserve() As Decimal
            Get
                Return m_OSLossReserve
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_OSLossReserve, Value, "OSLossReserve", True)
            End Set
        End Property

        Public Property LossPaid() As Decimal
            Get
                Return m_LossPaid
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_LossPaid, Value, "LossPaid", True)
            End Set
        End Property

        Public Property RecovDepr() As Decimal
            Get
                Return m_RecovDepr
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_RecovDepr, Value, "RecovDepr", True)
            End Set
        End Property

        Public Property NonRecovDepr() As Decimal
            Get
                Return m_NonRecovDepr
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_NonRecovDepr, Value, "NonRecovDepr", True)
            End Set
        End Property

        Public Property OSAOReserve() As Decimal
            Get
                Return m_OSAOReserve
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_OSAOReserve, Value, "OSAOReserve", True)
            End Set
        End Property

        Public Property AOPaid() As Decimal
            Get
                Return m_AOPaid
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_AOPaid, Value, "AOPaid", True)
            End Set
        End Property

        Public Property OSDCCReserve() As Decimal
            Get
                Return m_OSDCCReserve
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_OSDCCReserve, Value, "OSDCCReserve", True)
            End Set
        End Property

        Public Property DCCPaid() As Decimal
            Get
                Return m_DCCPaid
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_DCCPaid, Value, "DCCPaid", True)
            End Set
        End Property

        Public Property OSSalavageRecoveryReserve() As Decimal
            Get
                Return m_OSSalavageRecoveryReserve
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_OSSalavageRecoveryReserve, Value, "OSSalavageRecoveryReserve", True)
            End Set
        End Property

        Public Property SalvageRecovery() As Decimal
            Get
                Return m_SalvageRecovery
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_SalvageRecovery, Value, "SalvageRecovery", True)
            End Set
        End Property

        Public Property OSSubrogationReserve() As Decimal
            Get
                Return m_OSSubrogationReserve
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_OSSubrogationReserve, Value, "OSSubrogationReserve", True)
            End Set
        End Property

        Public Property SubrogationRecovery() As Decimal
            Get
                Return m_SubrogationRecovery
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_SubrogationRecovery, Value, "SubrogationRecovery", True)
            End Set
        End Property

        Public Property ReinLoss() As Decimal
            Get
                Return m_ReinLoss
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_ReinLoss, Value, "ReinLoss", True)
            End Set
        End Property

        ''' <summary>
        ''' ReinExp, like ReinLoss, defaults to 0 and is omitted from output when 0, so readers
        ''' cannot tell an unset value from a real zero.
        ''' </summary>
        Public Property ReinExp() As Decimal
            Get
                Return m_ReinExp
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_ReinExp, Value, "ReinExp", True)
            End Set
        End Property

#End Region
    End Class
End Namespace
