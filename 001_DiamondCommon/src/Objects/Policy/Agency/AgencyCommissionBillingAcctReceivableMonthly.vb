' Holds one monthly receivable line used for agency commission figures: renewal version, current
' paid amounts and total waived amounts for premium, Mchg and Schg, display name, policy number,
' bill method, status, company-state-lob, agency and producer ids, and effective, expiration and
' transaction dates. Properties return their protected fields directly and write through
' SetFieldValue with their own name and True. Three serialization callbacks make blank strings and
' empty dates Nothing only while the object is being written, and restore String.Empty and empty
' dates after writing and after a read.
#Region "Imports Statements"

Imports System
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Policy.Agency

    ''' <summary>
    ''' No DataTable attribute is declared here; fields map to columns only through their DataField
    ''' attributes.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class AgencyCommissionBillingAcctReceivableMonthly
        Inherits InsPolicyObject

#Region "Public Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' RenewalVer is an Integer with EmitDefaultValue:=False, so version 0 is not written and
        ''' reads back as 0.
        ''' </summary>
        <DataField("renewal_ver")> _
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
        Protected m_RenewalVer As Integer

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RenewalVer, Value, "RenewalVer", True)
            End Set
        End Property

        ''' <summary>
        ''' The six Decimal amounts share that rule: a value of 0 is omitted from the output. Their
        ''' property and DataMember names start in lower case; the DataMember Name is the contract
        ''' name, so recasing it changes what peers must send and expect.
        ''' </summary>
        <DataField("current_premium_paid")> _
        <DataMember(Name:="currentPremiumPaid", EmitDefaultValue:=False)> _
        Protected m_currentPremiumPaid As Decimal

        Public Property currentPremiumPaid() As Decimal
            Get
                Return m_currentPremiumPaid
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_currentPremiumPaid, Value, "currentPremiumPaid", True)
            End Set
        End Property

        <DataField("current_mchg_paid")> _
        <DataMember(Name:="currentMchgPaid", EmitDefaultValue:=False)> _
        Protected m_currentMchgPaid As Decimal

        Public Property currentMchgPaid() As Decimal
            Get
                Return m_currentMchgPaid
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_currentMchgPaid, Value, "currentMchgPaid", True)
            End Set
        End Property

        <DataField("current_schg_paid")> _
        <DataMember(Name:="currentSchgPaid", EmitDefaultValue:=False)> _
        Protected m_currentSchgPaid As Decimal

        Public Property currentSchgPaid() As Decimal
            Get
                Return m_currentSchgPaid
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_currentSchgPaid, Value, "currentSchgPaid", True)
            End Set
        End Property

        ''' <summary>
        ''' The waived totals are stored as given; nothing in this class relates them to the paid
        ''' amounts or computes any sum or difference.
        ''' </summary>
        <DataField("total_premium_waived")> _
        <DataMember(Name:="totalPremiumWaived", EmitDefaultValue:=False)> _
        Protected m_totalPremiumWaived As Decimal

        Public Property totalPremiumWaived() As Decimal
            Get
                Return m_totalPremiumWaived
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_totalPremiumWaived, Value, "totalPremiumWaived", True)
            End Set
        End Property

        <DataField("total_mchg_waived")> _
        <DataMember(Name:="totalMchgWaived", EmitDefaultValue:=False)> _
        Protected m_totalMchgWaived As Decimal

        Public Property totalMchgWaived() As Decimal
            Get
                Return m_totalMchgWaived
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_totalMchgWaived, Value, "totalMchgWaived", True)
            End Set
        End Property

        <DataField("total_schg_waived")> _
        <DataMember(Name:="totalSchgWaived", EmitDefaultValue:=False)> _
        Protected m_totalSchgWaived As Decimal

        Public Property totalSchgWaived() As Decimal
            Get
                Return m_totalSchgWaived
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_totalSchgWaived, Value, "totalSchgWaived", True)
            End Set
        End Property

        <DataField("display_name")> _
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Protected m_DisplayName As String

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DisplayName, Value, "DisplayName", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyNumber comes from the current_policy column here, while AgencyCommissionAgencyFee
        ''' reads its PolicyNumber from a column named policy.
        ''' </summary>
        <DataField("current_policy")> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        <DataField("billmethod_id")> _
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Protected m_BillMethodId As Integer

        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillMethodId, Value, "BillMethodId", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyCurrentStatusId is a plain id; this class has no description field beside it, and
        ''' no check limits its value.
        ''' </summary>
        <DataField("policycurrentstatus_id")> _
        <DataMember(Name:="PolicyCurrentStatusId", EmitDefaultValue:=False)> _
        Protected m_PolicyCurrentStatusId As Integer

        Public Property PolicyCurrentStatusId() As Integer
            Get
                Return m_PolicyCurrentStatusId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyCurrentStatusId, Value, "PolicyCurrentStatusId", True)
            End Set
        End Property

        <DataField("companystatelob_id")> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Integer

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompanyStateLobId, Value, "CompanyStateLobId", True)
            End Set
        End Property

        <DataField("agency_id")> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        <DataField("agencyproducer_id")> _
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Protected m_AgencyProducerId As Integer

        Public Property AgencyProducerId() As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyProducerId, Value, "AgencyProducerId", True)
            End Set
        End Property

        ''' <summary>
        ''' EffDate, ExpDate and TransDate are the three InsDateTime fields the callbacks toggle; no
        ''' check enforces any order among them.
        ''' </summary>
        <DataField("eff_date")> _
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)> _
        Protected m_EffDate As InsDateTime

        Public Property EffDate() As InsDateTime
            Get
                Return m_EffDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_EffDate, Value, "EffDate", True)
            End Set
        End Property

        <DataField("exp_date")> _
        <DataMember(Name:="ExpDate", EmitDefaultValue:=False)> _
        Protected m_ExpDate As InsDateTime

        Public Property ExpDate() As InsDateTime
            Get
                Return m_ExpDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_ExpDate, Value, "ExpDate", True)
            End Set
        End Property

        <DataField("trans_date")> _
        <DataMember(Name:="TransDate", EmitDefaultValue:=False)> _
        Protected m_TransDate As InsDateTime

        Public Property TransDate() As InsDateTime
            Get
                Return m_TransDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_TransDate, Value, "TransDate", True)
            End Set
        End Property

#End Region

#Region "Serializable Methods"

        ''' <summary>
        ''' Before writing, a null, empty or whitespace DisplayName or PolicyNumber becomes Nothing,
        ''' and EmitDefaultValue:=False keeps it out of the output. For example, PolicyNumber = " "
        ''' produces no PolicyNumber element.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_DisplayName) Then
                m_DisplayName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If

            ' Empty dates are moved to InsDateTime's Nothing state in the same step.
            If m_EffDate.IsEmpty Then m_EffDate.SetToNothing()
            If m_ExpDate.IsEmpty Then m_ExpDate.SetToNothing()
            If m_TransDate.IsEmpty Then m_TransDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' After writing, the fields are put back: Nothing strings become String.Empty and Nothing
        ''' dates become empty. The object changes only in that blank strings, such as a DisplayName
        ''' of "  ", end up as String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If

            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
            If m_ExpDate.IsNothing Then m_ExpDate.SetToEmpty()
            If m_TransDate.IsNothing Then m_TransDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Deserialization does not run the constructor, so members absent from the stream stay
        ''' Nothing. This mirrors OnSerializedMethod, giving callers String.Empty and empty dates. A
        ''' field added to one callback needs the matching line in the other two.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If

            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
            If m_ExpDate.IsNothing Then m_ExpDate.SetToEmpty()
            If m_TransDate.IsNothing Then m_TransDate.SetToEmpty()

        End Sub

#End Region

    End Class

End Namespace
