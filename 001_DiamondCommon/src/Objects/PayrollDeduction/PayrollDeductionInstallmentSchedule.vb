' Carries one payroll deduction installment schedule row: its account, policy, renewal version and
' schedule number, which are the four columns DataTable lists after an empty first key argument.
' It also holds the billing installment number, the file, deduction and received dates, the
' deducted, received and filed amounts, two status ids, and group, employer and employee ids.
' Fields bind to columns through DataField and to wire names through DataMember, and each setter
' hands its change to the inherited SetFieldValue. Three hooks around write and read switch the
' three InsDateTime fields between their empty and nothing states.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.PayrollDeduction
    '''<Summary>
    ''' Payroll Deduction Installment Schedule
    '''</Summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     DataTable("Connection_Company", "PayrollDeductionInstallmentSchedule",
               "", "payrolldeductionaccount_id", "policy_id", "renewal_ver", "payrolldeductioninstallmentschedule_num")>
    Public Class PayrollDeductionInstallmentSchedule : Inherits InsTableObject

#Region " Data "

#Region " Fields "

        ''' <summary>
        ''' Clients serialize against the exact wire name PayrollDeductionAcccountId as spelled
        ''' here, so renaming the DataMember changes the contract even though the column stays
        ''' payrolldeductionaccount_id.
        ''' </summary>
        <DataField("payrolldeductionaccount_id"), DataMember(Name:="PayrollDeductionAcccountId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionAcccountId As Integer

        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("renewal_ver"), DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Protected m_RenewalVer As Integer

        <DataField("payrolldeductioninstallmentschedule_num"), DataMember(Name:="PayrollDeductionInstallmentScheduleNum", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionInstallmentScheduleNum As Integer

        <DataField("billinginstallment_num"), DataMember(Name:="BillingInstallmentNum", EmitDefaultValue:=False)>
        Protected m_BillingInstallmentNum As Integer

        <DataField("file_date"), DataMember(Name:="FileDate", EmitDefaultValue:=False)>
        Protected m_FileDate As InsDateTime

        ''' <summary>
        ''' This field and m_PayrollDeductionInstallmentStatusId are Private Int32, while the rest
        ''' are Protected. A derived class therefore reaches these two only through their Integer
        ''' properties; Int32 and Integer are the same type.
        ''' </summary>
        <DataField("payrolldeductionfilestatus_id"), DataMember(Name:="PayrollDeductionFileStatusId", EmitDefaultValue:=False)>
        Private m_PayrollDeductionFileStatusId As Int32

        <DataField("deduction_date"), DataMember(Name:="DeductionDate", EmitDefaultValue:=False)>
        Protected m_DeductionDate As InsDateTime

        ''' <summary>
        ''' Decimal members with EmitDefaultValue:=False drop a value of 0 from the output and read
        ''' back as 0 when absent. After a round trip, a zero amount cannot be told apart from a
        ''' missing one.
        ''' </summary>
        <DataField("deduction_amount"), DataMember(Name:="DeductionAmount", EmitDefaultValue:=False)>
        Protected m_DeductionAmount As Decimal

        <DataField("amount_received"), DataMember(Name:="AmountReceived", EmitDefaultValue:=False)>
        Protected m_AmountReceived As Decimal

        <DataField("received_date"), DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime

        ''' <summary>
        ''' The column payrolldeductioninstallmentschedulestatus_id travels under the shorter wire
        ''' name PayrollDeductionInstallmentStatusId, so the column binding and the DataMember name
        ''' are renamed separately.
        ''' </summary>
        <DataField("payrolldeductioninstallmentschedulestatus_id"), DataMember(Name:="PayrollDeductionInstallmentStatusId", EmitDefaultValue:=False)>
        Private m_PayrollDeductionInstallmentStatusId As Int32

        ''' <summary>
        ''' Only a True IsRenewalEstimate is written; when the member is absent, the field reads as
        ''' False.
        ''' </summary>
        <DataField("is_renewal_estimate"), DataMember(Name:="IsRenewalEstimate", EmitDefaultValue:=False)>
        Protected m_IsRenewalEstimate As Boolean

        <DataField("payrolldeductiongroup_id"), DataMember(Name:="PayrollDeductionGroupId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionGroupId As Integer

        <DataField("payrolldeductionemployer_id"), DataMember(Name:="PayrollDeductionEmployerId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployerId As Integer

        <DataField("payrolldeductionemployee_id"), DataMember(Name:="PayrollDeductionEmployeeId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployeeId As Integer

        <DataField("file_amount"), DataMember(Name:="FileAmount", EmitDefaultValue:=False)>
        Protected m_FileAmount As Decimal

#End Region

#Region " Properties "

#Region " Generated "

        Public Property PayrollDeductionAcccountId As Integer
            Get
                Return m_PayrollDeductionAcccountId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionAcccountId, value, "PayrollDeductionAcccountId", True)
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property RenewalVer As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalVer, value, "RenewalVer", True)
            End Set
        End Property

        Public Property PayrollDeductionInstallmentScheduleNum As Integer
            Get
                Return m_PayrollDeductionInstallmentScheduleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionInstallmentScheduleNum, value, "PayrollDeductionInstallmentScheduleNum", True)
            End Set
        End Property

        Public Property BillingInstallmentNum As Integer
            Get
                Return m_BillingInstallmentNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingInstallmentNum, value, "BillingInstallmentNum", True)
            End Set
        End Property

        Public Property FileDate As InsDateTime
            Get
                Return m_FileDate
            End Get
            Set(ByVal value As InsDateTime)
                ' The InsDateTime is stored as given. Within this class, only the serialization
                ' hooks below switch it between its empty and nothing states.
                SetFieldValue(m_FileDate, value, "FileDate", True)
            End Set
        End Property

        Public Property PayrollDeductionFileStatusId As Integer
            Get
                Return m_PayrollDeductionFileStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionFileStatusId, value, "PayrollDeductionFileStatusId", True)
            End Set
        End Property

        Public Property DeductionDate As InsDateTime
            Get
                Return m_DeductionDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DeductionDate, value, "DeductionDate", True)
            End Set
        End Property

        Public Property DeductionAmount As Decimal
            Get
                Return m_DeductionAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_DeductionAmount, value, "DeductionAmount", True)
            End Set
        End Property

        Public Property AmountReceived As Decimal
            Get
                Return m_AmountReceived
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_AmountReceived, value, "AmountReceived", True)
            End Set
        End Property

        Public Property ReceivedDate As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property PayrollDeductionInstallmentStatusId As Integer
            Get
                Return m_PayrollDeductionInstallmentStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionInstallmentStatusId, value, "PayrollDeductionInstallmentStatusId", True)
            End Set
        End Property

        Public Property IsRenewalEstimate As Boolean
            Get
                Return m_IsRenewalEstimate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsRenewalEstimate, value, "IsRenewalEstimate", True)
            End Set
        End Property

        Public Property PayrollDeductionGroupId As Integer
            Get
                Return m_PayrollDeductionGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionGroupId, value, "PayrollDeductionGroupId", True)
            End Set
        End Property

        Public Property PayrollDeductionEmployerId As Integer
            Get
                Return m_PayrollDeductionEmployerId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionEmployerId, value, "PayrollDeductionEmployerId", True)
            End Set
        End Property

        Public Property PayrollDeductionEmployeeId As Integer
            Get
                Return m_PayrollDeductionEmployeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionEmployeeId, value, "PayrollDeductionEmployeeId", True)
            End Set
        End Property

        Public Property FileAmount As Decimal
            Get
                Return m_FileAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_FileAmount, value, "FileAmount", True)
            End Set
        End Property

#End Region

#End Region

#Region " DataContract Serialization "

        ''' <summary>
        ''' Runs before the serializer reads the fields. Each of the three dates is tested on its
        ''' own, and any that reports IsEmpty is put in the nothing state. For example, an empty
        ''' FileDate is switched while a set DeductionDate stays as it is.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If m_DeductionDate.IsEmpty Then m_DeductionDate.SetToNothing()
            If m_FileDate.IsEmpty Then m_FileDate.SetToNothing()
            If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and sends any date in the nothing state back to empty. A date that
        ''' was empty before writing is empty again, and one that was already nothing beforehand
        ''' also comes out empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_DeductionDate.IsNothing Then m_DeductionDate.SetToEmpty()
            If m_FileDate.IsNothing Then m_FileDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Applies the same nothing-to-empty step after a read, so a deserialized schedule holds
        ''' its three dates in the state an object has just after serializing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_DeductionDate.IsNothing Then m_DeductionDate.SetToEmpty()
            If m_FileDate.IsNothing Then m_FileDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

#End Region

#End Region

    End Class
End Namespace
