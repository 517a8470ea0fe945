' Carries one agency fee record used in commission work: a billing charges and credits type id, an
' amount, display name, policy number, bill method, company-state-lob, agency, producer and user
' ids, and check, accounting, effective and expiration dates. Properties return their protected
' fields directly and write through SetFieldValue with their own name and True. The OnSerializing,
' OnSerialized and OnDeserialized callbacks make blank strings and empty dates Nothing only while
' the object is written, then bring them back to String.Empty and empty dates afterwards and after
' a read.
#Region "Imports Statements"

Imports System
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Policy.Agency

    ''' <summary>
    ''' No DataTable attribute is declared on this class; each field maps to storage only through
    ''' its own DataField attribute.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class AgencyCommissionAgencyFee
        Inherits InsPolicyObject

#Region "Public Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Each DataMember sets EmitDefaultValue:=False, so zero ids are omitted when serialized
        ''' and arrive as 0 on the reading side anyway.
        ''' </summary>
        <DataField("billingchargescreditstype_id")> _
        <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> _
        Protected m_BillingChargesCreditsTypeId As Integer

        Public Property BillingChargesCreditsTypeId() As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingChargesCreditsTypeId, Value, "BillingChargesCreditsTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Amount is a Decimal, so 0 (including 0.00) counts as the default and is not written; a
        ''' reader cannot tell an explicit zero amount from an absent one.
        ''' </summary>
        <DataField("amount")> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Amount, Value, "Amount", True)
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
        ''' The storage column is named policy here, while the contract name is PolicyNumber.
        ''' </summary>
        <DataField("policy")> _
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
        ''' CheckDate is the first of four InsDateTime fields the callbacks switch between empty and
        ''' Nothing; a new date field needs a line in each of the three callbacks.
        ''' </summary>
        <DataField("check_date")> _
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
        Protected m_CheckDate As InsDateTime

        Public Property CheckDate() As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_CheckDate, Value, "CheckDate", True)
            End Set
        End Property

        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        <DataField("accounting_date")> _
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> _
        Protected m_AccountingDate As InsDateTime

        Public Property AccountingDate() As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_AccountingDate, Value, "AccountingDate", True)
            End Set
        End Property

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

#End Region

#Region "Serializable Methods"

        ''' <summary>
        ''' Before writing, a DisplayName or PolicyNumber that is null, empty or whitespace becomes
        ''' Nothing, so it is left out of the output. For example, DisplayName = "" produces no
        ''' DisplayName element.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_DisplayName) Then
                m_DisplayName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If

            ' The four dates get the same treatment: an empty InsDateTime is moved to its Nothing
            ' state before writing.
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
            If m_AccountingDate.IsEmpty Then m_AccountingDate.SetToNothing()
            If m_EffDate.IsEmpty Then m_EffDate.SetToNothing()
            If m_ExpDate.IsEmpty Then m_ExpDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' After writing, Nothing strings return to String.Empty and Nothing dates to empty. A
        ''' whitespace-only DisplayName such as " " therefore ends up as String.Empty on this object
        ''' after it has been serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If

            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
            If m_ExpDate.IsNothing Then m_ExpDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' After a read, members that were absent from the stream are Nothing because no
        ''' constructor runs. This sets them to String.Empty and empty dates, the same way
        ''' OnSerializedMethod does; keep the two bodies identical.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If

            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
            If m_ExpDate.IsNothing Then m_ExpDate.SetToEmpty()

        End Sub

#End Region

    End Class

End Namespace
