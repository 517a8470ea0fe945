' Carries one row of the AccountingBatchWaive table for a policy term: identifiers, cancel and
' non-renew dates, outstanding premium and charge balances, and a queued flag, all exposed as
' data-contract members. Each property setter passes its backing field, the property name and a
' True flag to SetFieldValue from InsObject rather than assigning directly. The three
' serialization callbacks work around EmitDefaultValue:=False. Before writing, a blank policy
' number becomes Nothing so it is left out, and empty dates are switched to their Nothing state.
' After writing, and again after reading, anything left in that state is set back to String.Empty
' or the empty date form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <DataTable("Connection_Company", "AccountingBatchWaive", "accountingbatchwaive_id", New String() {"accountingbatchwaive_id"})>
    <DataFieldMissing({"added_date", "pcadded_date"})>
    Public Class BatchWaive

        Inherits InsObject

#Region " Constructor "

        ''' <summary>
        ''' The policy number is seeded because it is the only String field. The Int32, Decimal and
        ''' Boolean fields start at 0 or False, and the two InsDateTime fields keep their field
        ''' default.
        ''' </summary>
        Public Sub New()
            m_PolicyNumber = String.Empty
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Every DataMember in this class uses EmitDefaultValue:=False. A zero id, a zero balance
        ''' or a False flag is therefore left out of the output and simply stays at its default when
        ''' read back.
        ''' </summary>
        <DataField("accountingbatchwaive_id")>
        <DataMember(Name:="AccountingBatchWaiveId", EmitDefaultValue:=False)>
        Protected m_AccountingBatchWaiveId As Int32
        Public Property AccountingBatchWaiveId As Int32
            Get
                Return m_AccountingBatchWaiveId
            End Get
            Set(value As Int32)
                ' Every setter here passes True as the last argument. The property name comes from
                ' NameOf, so renaming a property keeps that name in step automatically.
                SetFieldValue(m_AccountingBatchWaiveId, value, NameOf(AccountingBatchWaiveId), True)
            End Set
        End Property

        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Int32
        Public Property PolicyId As Int32
            Get
                Return m_PolicyId
            End Get
            Set(value As Int32)
                SetFieldValue(m_PolicyId, value, NameOf(PolicyId), True)
            End Set
        End Property

        <DataField("policyno")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String
        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, NameOf(PolicyNumber), True)
            End Set
        End Property

        <DataField("renewal_ver")>
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
        Protected m_RenewalVersion As Int32
        Public Property RenewalVersion As Int32
            Get
                Return m_RenewalVersion
            End Get
            Set(value As Int32)
                SetFieldValue(m_RenewalVersion, value, NameOf(RenewalVersion), True)
            End Set
        End Property

        <DataField("cancel_date")>
        <DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
        Protected m_CancelDate As InsDateTime
        Public Property CancelDate As InsDateTime
            Get
                Return m_CancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CancelDate, value, NameOf(CancelDate), True)
            End Set
        End Property

        <DataField("nonrenew_date")>
        <DataMember(Name:="NonRenewDate", EmitDefaultValue:=False)>
        Protected m_NonRenewDate As InsDateTime
        Public Property NonRenewDate As InsDateTime
            Get
                Return m_NonRenewDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_NonRenewDate, value, NameOf(NonRenewDate), True)
            End Set
        End Property

        ''' <summary>
        ''' The wire name CurrentOutstanding and the column total_outstanding differ. Renaming
        ''' either one means changing only its own attribute and leaving the other side alone.
        ''' </summary>
        <DataField("total_outstanding")>
        <DataMember(Name:="CurrentOutstanding", EmitDefaultValue:=False)>
        Protected m_CurrentOutstanding As Decimal
        Public Property CurrentOutstanding As Decimal
            Get
                Return m_CurrentOutstanding
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CurrentOutstanding, value, NameOf(CurrentOutstanding), True)
            End Set
        End Property

        <DataField("current_premium_outstanding")>
        <DataMember(Name:="OutstandingPremium", EmitDefaultValue:=False)>
        Protected m_OutstandingPremium As Decimal
        Public Property OutstandingPremium As Decimal
            Get
                Return m_OutstandingPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_OutstandingPremium, value, NameOf(OutstandingPremium), True)
            End Set
        End Property

        <DataField("current_schg_outstanding")>
        <DataMember(Name:="OutstandingServiceCharge", EmitDefaultValue:=False)>
        Protected m_OutstandingServiceCharge As Decimal
        Public Property OutstandingServiceCharge As Decimal
            Get
                Return m_OutstandingServiceCharge
            End Get
            Set(value As Decimal)
                SetFieldValue(m_OutstandingServiceCharge, value, NameOf(OutstandingServiceCharge), True)
            End Set
        End Property

        <DataField("current_mchg_outstanding")>
        <DataMember(Name:="OutstandingMiscellaneousCharge", EmitDefaultValue:=False)>
        Protected m_OutstandingMiscellaneousCharge As Decimal
        Public Property OutstandingMiscellaneousCharge As Decimal
            Get
                Return m_OutstandingMiscellaneousCharge
            End Get
            Set(value As Decimal)
                SetFieldValue(m_OutstandingMiscellaneousCharge, value, NameOf(OutstandingMiscellaneousCharge), True)
            End Set
        End Property

        <DataField("queued")>
        <DataMember(Name:="Queued", EmitDefaultValue:=False)>
        Protected m_Queued As Boolean
        Public Property Queued As Boolean
            Get
                Return m_Queued
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Queued, value, NameOf(Queued), True)
            End Set
        End Property

        ''' <summary>
        ''' version_id is the only DataField in this class that passes a second True argument.
        ''' </summary>
        <DataField("version_id", True)>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Int32
        Public Property VersionId As Int32
            Get
                Return m_VersionId
            End Get
            Set(value As Int32)
                SetFieldValue(m_VersionId, value, NameOf(VersionId), True)
            End Set
        End Property

#End Region

#Region " Serialization Handlers "

        ''' <summary>
        ''' Runs just before writing. A null, empty or whitespace policy number becomes Nothing so
        ''' EmitDefaultValue:=False drops it; for example, a value of "  " is not written at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing

            ' Empty dates are moved to their Nothing state through InsDateTime's own calls before
            ' writing. OnSerializedMethod moves them back.
            If m_CancelDate.IsEmpty Then m_CancelDate.SetToNothing()

            If m_NonRenewDate.IsEmpty Then m_NonRenewDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs once writing is finished and undoes OnSerializingMethod on the live object. A
        ''' policy number that was "  " therefore comes back as String.Empty rather than its
        ''' original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty

            If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty()

            If m_NonRenewDate.IsNothing Then m_NonRenewDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Members absent from the stream are left Nothing, because the constructor is not run
        ''' during deserialization. This step restores String.Empty for the policy number and the
        ''' empty state for either date that arrived as Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty

            If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty()

            If m_NonRenewDate.IsNothing Then m_NonRenewDate.SetToEmpty()

        End Sub

#End Region

    End Class

End Namespace
