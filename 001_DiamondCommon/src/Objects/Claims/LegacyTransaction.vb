' Holds the data for one claim transaction as a data-contract object. It carries category, type
' and status values, check details, amounts and reserves, approval, rejection, void and reissue
' markers, benefit dates, deductible values and the users involved. Each property reads and writes
' its backing field with no checks. Every DataMember here sets EmitDefaultValue to False, so the
' DataContractSerializer leaves out zero amounts, False flags, default dates, enum value 0 and
' Nothing references. The getters for ApprovedBy, RejectedByUser and CheckInfo create an empty
' object when their field is Nothing, while User is returned as stored. The feature class holds
' these objects in its Transactions list.
Imports Diamond.Common.Enums.Claims
Imports System.Runtime.Serialization

Namespace Objects.Claims

    ''' <summary>
    ''' The class carries both Serializable and DataContract, and the DataContractSerializer follows
    ''' the DataContract. Because every member omits its default, a transaction with nothing set
    ''' serializes with no member elements at all. On deserialization any omitted member takes its
    ''' type default, not the String.Empty initializers.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="LegacyTransaction", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyTransaction

#Region " Member Variables "
        ''' <summary>
        ''' A TransactionNum of 0 is omitted and reads back as 0. Callers that use 0 to mean "not
        ''' yet numbered" get the same value either way.
        ''' </summary>
        <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)> Protected m_TransactionNum As Int32
        ''' <summary>
        ''' The field is typed as the ClaimTransactionCategory enum although named Id. The enum
        ''' member with value 0 is omitted on output and restored as 0.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionCategoryId", EmitDefaultValue:=False)> Protected m_ClaimTransactionCategoryId As ClaimTransactionCategory
        ''' <summary>
        ''' The transaction type is kept as a plain Int32, not an enum, so any integer is accepted
        ''' and 0 is omitted.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionTypeId", EmitDefaultValue:=False)> Protected m_ClaimTransactionTypeId As Int32
        ''' <summary>
        ''' The check fields that follow, from ManualCheck through ClaimCheckTypeId, are stored as
        ''' given. The class does not require a number, author or date when ManualCheck is True.
        ''' </summary>
        <DataMember(Name:="ManualCheck", EmitDefaultValue:=False)> Protected m_ManualCheck As Boolean
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> Protected m_CheckDate As Date
        ''' <summary>
        ''' String.Empty is not the default for String, so an empty check number or author is still
        ''' written as an empty element. Only Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> Protected m_CheckNumber As String = String.Empty
        <DataMember(Name:="CheckAuthor", EmitDefaultValue:=False)> Protected m_CheckAuthor As String = String.Empty
        <DataMember(Name:="ClaimCheckTypeId", EmitDefaultValue:=False)> Protected m_ClaimCheckTypeId As Int32
        ''' <summary>
        ''' Amount and TotalAmount are separate stored values. Nothing here computes one from the
        ''' other or from the deductible.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
        ''' <summary>
        ''' User is not created lazily and can be Nothing. In contrast, ApprovedBy and
        ''' RejectedByUser always return an object from their getters.
        ''' </summary>
        <DataMember(Name:="User", EmitDefaultValue:=False)> Protected m_User As LegacyUser
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As Date
        <DataMember(Name:="Approved", EmitDefaultValue:=False)> Protected m_Approved As Boolean
        ''' <summary>
        ''' The Approved flag, ApprovedBy and ApprovedDate are independent fields. Reading
        ''' ApprovedBy on an unapproved transaction still creates an empty LegacyUser, which is then
        ''' serialized.
        ''' </summary>
        <DataMember(Name:="ApprovedBy", EmitDefaultValue:=False)> Protected m_ApprovedBy As LegacyUser
        <DataMember(Name:="ApprovedDate", EmitDefaultValue:=False)> Protected m_ApprovedDate As Date
        ''' <summary>
        ''' Pay type and recovery type are enum-typed. Each enum member with value 0 is dropped from
        ''' the output and restored as 0 on read.
        ''' </summary>
        <DataMember(Name:="ClaimPayTypeId", EmitDefaultValue:=False)> Protected m_ClaimPayTypeId As ClaimPayType
        <DataMember(Name:="ClaimRecoveryTypeId", EmitDefaultValue:=False)> Protected m_ClaimRecoveryTypeId As RecoveryType
        <DataMember(Name:="Remark", EmitDefaultValue:=False)> Protected m_Remark As String = String.Empty
        ''' <summary>
        ''' OldReserve and NewReserve are recorded values, not derived ones. For example, a change
        ''' from 500 to 0 writes OldReserve 500 and omits NewReserve, which reads back as 0, the
        ''' same value.
        ''' </summary>
        <DataMember(Name:="OldReserve", EmitDefaultValue:=False)> Protected m_OldReserve As Decimal
        <DataMember(Name:="NewReserve", EmitDefaultValue:=False)> Protected m_NewReserve As Decimal
        <DataMember(Name:="PayToTheOrderOf", EmitDefaultValue:=False)> protected m_PayToTheOrderOf As String = String.Empty
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Protected m_SystemGenerated As Boolean
        <DataMember(Name:="Benefit", EmitDefaultValue:=False)> Protected m_Benefit As Boolean
        ''' <summary>
        ''' BenefitStart and BenefitEnd have no ordering check. An unset end stays at Date.MinValue
        ''' and is left out of the output.
        ''' </summary>
        <DataMember(Name:="BenefitStart", EmitDefaultValue:=False)> Protected m_BenefitStart As Date
        <DataMember(Name:="BenefitEnd", EmitDefaultValue:=False)> Protected m_BenefitEnd As Date
        ''' <summary>
        ''' These deductible values belong to the transaction alone. They are not linked in code to
        ''' the deductible fields on the feature.
        ''' </summary>
        <DataMember(Name:="DeductibleApplied", EmitDefaultValue:=False)> Protected m_DeductibleApplied As Boolean
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)> Protected m_DeductibleAmount As Decimal
        <DataMember(Name:="Enclosures", EmitDefaultValue:=False)> Protected m_Enclosures As Boolean
        ''' <summary>
        ''' The status, tracking code and payment form members follow the same rule as the other
        ''' enum and integer fields: a value of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionStatusId", EmitDefaultValue:=False)> Protected m_ClaimTransactionStatusId As ClaimTransactionStatus
        <DataMember(Name:="ClaimTransactionTrackingCodeId", EmitDefaultValue:=False)> Protected m_ClaimTransactionTrackingCodeId As Integer
        <DataMember(Name:="ClaimPaymentFormTypeId", EmitDefaultValue:=False)> Protected m_ClaimPaymentFormTypeId As ClaimPaymentFormType
        <DataMember(Name:="ProcessedByEOD", EmitDefaultValue:=False)> Protected m_ProcessedByEOD As Boolean
        ''' <summary>
        ''' Target is a separate Decimal with no relation computed in this class. A value of 0 is
        ''' omitted.
        ''' </summary>
        <DataMember(Name:="Target", EmitDefaultValue:=False)> Protected m_Target As Decimal
        ''' <summary>
        ''' Voided is a Date, not a Boolean. The only record of a void is a date other than the
        ''' default, and an unvoided transaction omits this member entirely.
        ''' </summary>
        <DataMember(Name:="Voided", EmitDefaultValue:=False)> Protected m_Voided As Date
        <DataMember(Name:="TotalAmount", EmitDefaultValue:=False)> Protected m_TotalAmount As Decimal
        ''' <summary>
        ''' The Rejected flag, RejectedDate and RejectedByUser are stored separately. Setting one
        ''' does not update the others.
        ''' </summary>
        <DataMember(Name:="Rejected", EmitDefaultValue:=False)> Protected m_Rejected As Boolean
        <DataMember(Name:="RejectedDate", EmitDefaultValue:=False)> Protected m_RejectedDate As Date
        <DataMember(Name:="RejectedByUser", EmitDefaultValue:=False)> Protected m_RejectedByUser As LegacyUser
        ''' <summary>
        ''' The void reason is a plain Int32, kept apart from the Voided date. A reason can
        ''' therefore be set without a void date, and the reverse.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionVoidReasonId", EmitDefaultValue:=False)> Protected m_ClaimTransactionVoidReasonId As Int32
        <DataMember(Name:="CheckPossession", EmitDefaultValue:=False)> Protected m_CheckPossession As Boolean
        <DataMember(Name:="Memo", EmitDefaultValue:=False)> Protected m_Memo As String = String.Empty
        ''' <summary>
        ''' Reissued and ReissuedDate are independent, like the other flag and date pairs. An unset
        ''' ReissuedDate is omitted as Date.MinValue.
        ''' </summary>
        <DataMember(Name:="Reissued", EmitDefaultValue:=False)> Protected m_Reissued As Boolean
        <DataMember(Name:="ReissuedDate", EmitDefaultValue:=False)> Protected m_ReissuedDate As Date
        <DataMember(Name:="BulkCheck", EmitDefaultValue:=False)> Protected m_BulkCheck As Boolean
        ''' <summary>
        ''' This is the only Private field here. Derived classes cannot reach it and must go through
        ''' CheckInfo, whose getter creates an instance on first read.
        ''' </summary>
        <DataMember(Name:="CheckInfo", EmitDefaultValue:=False)> Private m_CheckInfo As LegacyCheckInfo
#End Region

#Region " Properties "
        Public Property TransactionNum As Int32
            Get
                Return m_TransactionNum
            End Get
            Set(value As Int32)
                m_TransactionNum = value
            End Set
        End Property

        Public Property ClaimTransactionCategoryId As ClaimTransactionCategory
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(value As ClaimTransactionCategory)
                m_ClaimTransactionCategoryId = value
            End Set
        End Property

        Public Property ClaimTransactionTypeId As Int32
            Get
                Return m_ClaimTransactionTypeId
            End Get
            Set(value As Int32)
                m_ClaimTransactionTypeId = value
            End Set
        End Property

        Public Property ManualCheck As Boolean
            Get
                Return m_ManualCheck
            End Get
            Set(value As Boolean)
                m_ManualCheck = value
            End Set
        End Property

        Public Property CheckDate As Date
            Get
                Return m_CheckDate
            End Get
            Set(value As Date)
                m_CheckDate = value
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(value As String)
                m_CheckNumber = value
            End Set
        End Property

        Public Property CheckAuthor As String
            Get
                Return m_CheckAuthor
            End Get
            Set(value As String)
                m_CheckAuthor = value
            End Set
        End Property

        Public Property ClaimCheckTypeId As Int32
            Get
                Return m_ClaimCheckTypeId
            End Get
            Set(value As Int32)
                m_ClaimCheckTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' The setter takes any Decimal, including negative values, since no sign or range check is
        ''' made here.
        ''' </summary>
        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                m_Amount = value
            End Set
        End Property

        ''' <summary>
        ''' The getter can return Nothing. Code reading User.members must check for Nothing first,
        ''' unlike with ApprovedBy or RejectedByUser.
        ''' </summary>
        Public Property User As LegacyUser
            Get
                Return m_User
            End Get
            Set(value As LegacyUser)
                m_User = value
            End Set
        End Property

        Public Property EffectiveDate As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(value As Date)
                m_EffectiveDate = value
            End Set
        End Property

        Public Property Approved As Boolean
            Get
                Return m_Approved
            End Get
            Set(value As Boolean)
                m_Approved = value
            End Set
        End Property

        ''' <summary>
        ''' On first read with no value, the getter stores and returns a new LegacyUser. That keeps
        ''' callers from getting Nothing but makes an empty approver appear in later serialization.
        ''' </summary>
        Public Property ApprovedBy As LegacyUser
            Get
                If m_ApprovedBy Is Nothing Then m_ApprovedBy = New LegacyUser
                Return m_ApprovedBy
            End Get
            Set(value As LegacyUser)
                m_ApprovedBy = value
            End Set
        End Property

        Public Property ApprovedDate As Date
            Get
                Return m_ApprovedDate
            End Get
            Set(value As Date)
                m_ApprovedDate = value
            End Set
        End Property

        Public Property ClaimPayTypeId As ClaimPayType
            Get
                Return m_ClaimPayTypeId
            End Get
            Set(value As ClaimPayType)
                m_ClaimPayTypeId = value
            End Set
        End Property

        Public Property ClaimRecoveryTypeId As RecoveryType
            Get
                Return m_ClaimRecoveryTypeId
            End Get
            Set(value As RecoveryType)
                m_ClaimRecoveryTypeId = value
            End Set
        End Property

        Public Property Remark As String
            Get
                Return m_Remark
            End Get
            Set(value As String)
                m_Remark = value
            End Set
        End Property

        Public Property OldReserve As Decimal
            Get
                Return m_OldReserve
            End Get
            Set(value As Decimal)
                m_OldReserve = value
            End Set
        End Property

        Public Property NewReserve As Decimal
            Get
                Return m_NewReserve
            End Get
            Set(value As Decimal)
                m_NewReserve = value
            End Set
        End Property

        Public Property PayToTheOrderOf As String
            Get
                Return m_PayToTheOrderOf
            End Get
            Set(value As String)
                m_PayToTheOrderOf = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property Benefit As Boolean
            Get
                Return m_Benefit
            End Get
            Set(value As Boolean)
                m_Benefit = value
            End Set
        End Property

        Public Property BenefitStart As Date
            Get
                Return m_BenefitStart
            End Get
            Set(value As Date)
                m_BenefitStart = value
            End Set
        End Property

        Public Property BenefitEnd As Date
            Get
                Return m_BenefitEnd
            End Get
            Set(value As Date)
                m_BenefitEnd = value
            End Set
        End Property

        Public Property DeductibleApplied As Boolean
            Get
                Return m_DeductibleApplied
            End Get
            Set(value As Boolean)
                m_DeductibleApplied = value
            End Set
        End Property

        Public Property DeductibleAmount As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(value As Decimal)
                m_DeductibleAmount = value
            End Set
        End Property

        Public Property Enclosures As Boolean
            Get
                Return m_Enclosures
            End Get
            Set(value As Boolean)
                m_Enclosures = value
            End Set
        End Property

        Public Property ClaimTransactionStatusId As ClaimTransactionStatus
            Get
                Return m_ClaimTransactionStatusId
            End Get
            Set(value As ClaimTransactionStatus)
                m_ClaimTransactionStatusId = value
            End Set
        End Property

        Public Property ClaimTransactionTrackingCodeId As Integer
            Get
                Return m_ClaimTransactionTrackingCodeId
            End Get
            Set(value As Integer)
                m_ClaimTransactionTrackingCodeId = value
            End Set
        End Property

        Public Property ClaimPaymentFormTypeId As ClaimPaymentFormType
            Get
                Return m_ClaimPaymentFormTypeId
            End Get
            Set(value As ClaimPaymentFormType)
                m_ClaimPaymentFormTypeId = value
            End Set
        End Property

        Public Property ProcessedByEOD As Boolean
            Get
                Return m_ProcessedByEOD
            End Get
            Set(value As Boolean)
                m_ProcessedByEOD = value
            End Set
        End Property

        Public Property Target As Decimal
            Get
                Return m_Target
            End Get
            Set(value As Decimal)
                m_Target = value
            End Set
        End Property

        ''' <summary>
        ''' Callers test for a void by comparing against the default Date. Assigning the default
        ''' Date un-voids the transaction as far as serialization is concerned, because the member
        ''' is then omitted.
        ''' </summary>
        Public Property Voided As Date
            Get
                Return m_Voided
            End Get
            Set(value As Date)
                m_Voided = value
            End Set
        End Property

        ''' <summary>
        ''' TotalAmount is whatever was assigned. It is not recalculated from Amount,
        ''' DeductibleAmount or any other member.
        ''' </summary>
        Public Property TotalAmount As Decimal
            Get
                Return m_TotalAmount
            End Get
            Set(value As Decimal)
                m_TotalAmount = value
            End Set
        End Property

        Public Property Rejected As Boolean
            Get
                Return m_Rejected
            End Get
            Set(value As Boolean)
                m_Rejected = value
            End Set
        End Property

        Public Property RejectedDate As Date
            Get
                Return m_RejectedDate
            End Get
            Set(value As Date)
                m_RejectedDate = value
            End Set
        End Property

        ''' <summary>
        ''' The getter works like ApprovedBy: a Nothing field is replaced with a new LegacyUser,
        ''' which is kept for later reads and written on serialization.
        ''' </summary>
        Public Property RejectedByUser As LegacyUser
            Get
                If m_RejectedByUser Is Nothing Then m_RejectedByUser = New LegacyUser
                Return m_RejectedByUser
            End Get
            Set(value As LegacyUser)
                m_RejectedByUser = value
            End Set
        End Property

        Public Property ClaimTransactionVoidReasonId As Int32
            Get
                Return m_ClaimTransactionVoidReasonId
            End Get
            Set(value As Int32)
                m_ClaimTransactionVoidReasonId = value
            End Set
        End Property

        Public Property CheckPossession As Boolean
            Get
                Return m_CheckPossession
            End Get
            Set(value As Boolean)
                m_CheckPossession = value
            End Set
        End Property

        Public Property Memo As String
            Get
                Return m_Memo
            End Get
            Set(value As String)
                m_Memo = value
            End Set
        End Property

        Public Property Reissued As Boolean
            Get
                Return m_Reissued
            End Get
            Set(value As Boolean)
                m_Reissued = value
            End Set
        End Property

        Public Property ReissuedDate As Date
            Get
                Return m_ReissuedDate
            End Get
            Set(value As Date)
                m_ReissuedDate = value
            End Set
        End Property

        Public Property BulkCheck As Boolean
            Get
                Return m_BulkCheck
            End Get
            Set(value As Boolean)
                m_BulkCheck = value
            End Set
        End Property

        ''' <summary>
        ''' The getter fills the private field with a new LegacyCheckInfo when it is Nothing. This
        ''' is the one path through which derived classes get at the check details.
        ''' </summary>
        Public Property CheckInfo As LegacyCheckInfo
            Get
                If m_CheckInfo Is Nothing Then m_CheckInfo = New LegacyCheckInfo
                Return m_CheckInfo
            End Get
            Set(value As LegacyCheckInfo)
                m_CheckInfo = value
            End Set
        End Property
#End Region

    End Class

End Namespace
