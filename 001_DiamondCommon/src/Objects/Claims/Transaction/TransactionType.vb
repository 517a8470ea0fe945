' Holds one row of the ClaimTransactionType table: the type id and category, two description
' strings, a set of Boolean switches and a set of Integer adjust_ values, each bound to the column
' of the matching name. DataField maps every field to its column, and DataMember sends it over WCF
' with default values omitted. Every property setter passes through the inherited SetFieldValue
' with its own name and True. The only logic is in the serialization callbacks, which turn blank
' descriptions into Nothing just before writing and then into String.Empty after writing or
' reading, so a deserialized instance never holds a Nothing description.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Transaction
    ''' <summary>
    ''' The contract name ClaimTransactionType is what WCF clients see. The DataTable list holds
    ''' only claimtransactiontype_id, and TransactionTypeVersion reuses this same table and column
    ''' list.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimTransactionType", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimTransactionType", "", New String() {"claimtransactiontype_id"})>
    Public Class TransactionType
        Inherits InsObject
#Region " Data Members "
        ''' <summary>
        ''' EmitDefaultValue False applies to every member: an id of 0, a False flag or a Nothing
        ''' string is left out of the message, and the reader falls back to the same default. For
        ''' the two strings, the distinction between Nothing and empty is then settled by the
        ''' callbacks at the end of the class.
        ''' </summary>
        <DataField("claimtransactiontype_id")> 
        <DataMember(Name:="ClaimTransactionTypeId", EmitDefaultValue:=False)> Protected m_ClaimTransactionTypeId As Integer
        <DataField("claimtransactioncategory_id")> 
        <DataMember(Name:="ClaimTransactionCategoryId", EmitDefaultValue:=False)> Protected m_ClaimTransactionCategoryId As Integer
        ''' <summary>
        ''' Description (dscr) and Description2 (dscr2) are the only reference-type members, so they
        ''' are the only fields the serialization callbacks touch.
        ''' </summary>
        <DataField("dscr")> 
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        <DataField("dscr2")> 
        <DataMember(Name:="Description2", EmitDefaultValue:=False)> Protected m_Description2 As String
        ''' <summary>
        ''' The Boolean switches map one to one onto columns of the same name; a False value is not
        ''' written, and the reader gets False back from the field default, so omission never
        ''' changes a flag.
        ''' </summary>
        <DataField("does_payment_type_apply")> 
        <DataMember(Name:="DoesPaymentTypeApply", EmitDefaultValue:=False)> Protected m_DoesPaymentTypeApply As Boolean
        <DataField("does_recovery_type_apply")> 
        <DataMember(Name:="DoesRecoveryTypeApply", EmitDefaultValue:=False)> Protected m_DoesRecoveryTypeApply As Boolean
        ''' <summary>
        ''' Both RequiredId members are Integer ids rather than Boolean flags, so they carry
        ''' whatever id the column holds; only 0 is dropped on the wire.
        ''' </summary>
        <DataField("claimtransactionpayeerequired_id")>
        <DataMember(Name:="ClaimTransactionPayeeRequiredId", EmitDefaultValue:=False)> Protected m_ClaimTransactionPayeeRequiredId As Integer
        <DataField("show_target")>
        <DataMember(Name:="ShowTarget", EmitDefaultValue:=False)> Protected m_ShowTarget As Boolean
        <DataField("show_deduct")>
        <DataMember(Name:="ShowDeduct", EmitDefaultValue:=False)> Protected m_ShowDeduct As Boolean
        <DataField("claimtransactionpttoorequired_id")>
        <DataMember(Name:="ClaimTransactionPTTOORequiredId", EmitDefaultValue:=False)> Protected m_ClaimTransactionPTTOORequiredId As Integer
        ''' <summary>
        ''' is_payment, allow_record_only and allow_deny are separate Boolean columns; the class
        ''' keeps no rule that links any of them to DoesPaymentTypeApply or to each other.
        ''' </summary>
        <DataField("is_payment")>
        <DataMember(Name:="IsPayment", EmitDefaultValue:=False)> Protected m_IsPayment As Boolean
        <DataField("allow_record_only")>
        <DataMember(Name:="AllowRecordOnly", EmitDefaultValue:=False)> Protected m_AllowRecordOnly As Boolean
        <DataField("allow_deny")>
        <DataMember(Name:="AllowDeny", EmitDefaultValue:=False)> Protected m_AllowDeny As Boolean
        ''' <summary>
        ''' From adjust_indemnity_reserve onward the adjust_ columns are held as Integer, not
        ''' Boolean, so values other than 0 and 1 pass through unchanged; only 0 is dropped from the
        ''' message.
        ''' </summary>
        <DataField("adjust_indemnity_reserve")>
        <DataMember(Name:="AdjustIndemnityReserve", EmitDefaultValue:=False)> Protected m_AdjustIndemnityReserve As Integer
        <DataField("adjust_indemnity_paid")>
        <DataMember(Name:="AdjustIndemnityPaid", EmitDefaultValue:=False)> Protected m_AdjustIndemnityPaid As Integer
        <DataField("adjust_alae_reserve")>
        <DataMember(Name:="AdjustAlaeReserve", EmitDefaultValue:=False)> Protected m_AdjustAlaeReserve As Integer
        <DataField("adjust_alae_paid")>
        <DataMember(Name:="AdjustAlaePaid", EmitDefaultValue:=False)> Protected m_AdjustAlaePaid As Integer
        <DataField("adjust_expense_reserve")>
        <DataMember(Name:="AdjustExpenseReserve", EmitDefaultValue:=False)> Protected m_AdjustExpenseReserve As Integer
        <DataField("adjust_expense_paid")>
        <DataMember(Name:="AdjustExpensePaid", EmitDefaultValue:=False)> Protected m_AdjustExpensePaid As Integer
        <DataField("adjust_expense_recovery")>
        <DataMember(Name:="AdjustExpenseRecovery", EmitDefaultValue:=False)> Protected m_AdjustExpenseRecovery As Integer
        ''' <summary>
        ''' Each adjust_ant_ column sits beside a non-ant counterpart for expense recovery, salvage,
        ''' subro and other recovery, as a separate Integer field; nothing here ties one value to
        ''' the other.
        ''' </summary>
        <DataField("adjust_ant_expense_recovery")>
        <DataMember(Name:="AdjustAntExpenseRecovery", EmitDefaultValue:=False)> Protected m_AdjustAntExpenseRecovery As Integer
        <DataField("adjust_ant_salvage")>
        <DataMember(Name:="AdjustAntSalvage", EmitDefaultValue:=False)> Protected m_AdjustAntSalvage As Integer
        <DataField("adjust_salvage")>
        <DataMember(Name:="AdjustSalvage", EmitDefaultValue:=False)> Protected m_AdjustSalvage As Integer
        <DataField("adjust_ant_subro")>
        <DataMember(Name:="AdjustAntSubro", EmitDefaultValue:=False)> Protected m_AdjustAntSubro As Integer
        <DataField("adjust_subro")>
        <DataMember(Name:="AdjustSubro", EmitDefaultValue:=False)> Protected m_AdjustSubro As Integer
        <DataField("adjust_ant_other_recovery")>
        <DataMember(Name:="AdjustAntOtherRecovery", EmitDefaultValue:=False)> Protected m_AdjustAntOtherRecovery As Integer
        <DataField("adjust_other_recovery")>
        <DataMember(Name:="AdjustOtherRecovery", EmitDefaultValue:=False)> Protected m_AdjustOtherRecovery As Integer
        ''' <summary>
        ''' view_only sits among the adjust_ fields but is Boolean, so for it the omitted value is
        ''' False rather than 0.
        ''' </summary>
        <DataField("view_only")>
        <DataMember(Name:="ViewOnly", EmitDefaultValue:=False)> Protected m_ViewOnly As Boolean
        ''' <summary>
        ''' adjust_deductible is Integer like the adjust_ columns above, while deduct_reimbursement
        ''' just after it is Boolean.
        ''' </summary>
        <DataField("adjust_deductible")>
        <DataMember(Name:="AdjustDeductible", EmitDefaultValue:=False)> Protected m_AdjustDeductible As Integer
        <DataField("deduct_reimbursement")>
        <DataMember(Name:="DeductReimbursement", EmitDefaultValue:=False)> Protected m_DeductReimbursement As Boolean
        <DataField("allow_auto_assigned_payee")>
        <DataMember(Name:="AllowAutoAssignedPayee", EmitDefaultValue:=False)> Protected m_AllowAutoAssignedPayee As Boolean
        ''' <summary>
        ''' statsclaimtransactiontype_id is a second type id held alongside ClaimTransactionTypeId;
        ''' no code in this class relates the two values.
        ''' </summary>
        <DataField("statsclaimtransactiontype_id")>
        <DataMember(Name:="StatsClaimTransactionTypeId", EmitDefaultValue:=False)> Protected m_StatsClaimTransactionTypeId As Integer
        <DataField("require_manual")>
        <DataMember(Name:="RequireManual", EmitDefaultValue:=False)> Protected m_RequireManual As Boolean
        <DataField("exclude_from_limit_validation")>
        <DataMember(Name:="ExcludeFromLimitValidation", EmitDefaultValue:=False)> Protected m_ExcludeFromLimitValidation As Boolean
        ''' <summary>
        ''' adjust_financials is Boolean, unlike the Integer adjust_ columns above, so it carries
        ''' only True or False.
        ''' </summary>
        <DataField("adjust_financials")>
        <DataMember(Name:="AdjustFinancials", EmitDefaultValue:=False)> Protected m_AdjustFinancials As Boolean
        <DataField("disable_manual")>
        <DataMember(Name:="DisableManual", EmitDefaultValue:=False)> Protected m_DisableManual As Boolean
        <DataField("show_coinsurance")>
        <DataMember(Name:="ShowCoinsurance", EmitDefaultValue:=False)> Protected m_ShowCoinsurance As Boolean
        <DataField("show_mailing_instructions")>
        <DataMember(Name:="ShowMailingInstructions", EmitDefaultValue:=False)> Protected m_ShowMailingInstructions As Boolean
#End Region
#Region " Public Properties "

        ''' ClaimTransactionTypeId
        Public Property ClaimTransactionTypeId As Integer
            Get
                Return m_ClaimTransactionTypeId
            End Get
            Set(value As Integer)
                ' Each setter in this class hands the field, the new value, the property name as a
                ' string literal, and True to the inherited SetFieldValue; a renamed property
                ' needs its literal renamed too.
                SetFieldValue(m_ClaimTransactionTypeId, value, "ClaimTransactionTypeId", True)
            End Set
        End Property

        ''' ClaimTransactionCategoryId
        Public Property ClaimTransactionCategoryId As Integer
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionCategoryId, value, "ClaimTransactionCategoryId", True)
            End Set
        End Property

        ''' Description
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                ' The setter accepts a blank or whitespace-only string as it is; only the
                ' serializing callback turns it into Nothing, not the property.
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' Description2
        Public Property Description2 As String
            Get
                Return m_Description2
            End Get
            Set(value As String)
                ' Description2 follows the same blank-to-Nothing-to-Empty sequence as Description
                ' during serialization.
                SetFieldValue(m_Description2, value, "Description2", True)
            End Set
        End Property

        ''' Does Payment Type Apply
        Public Property DoesPaymentTypeApply As Boolean
            Get
                Return m_DoesPaymentTypeApply
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DoesPaymentTypeApply, value, "DoesPaymentTypeApply", True)
            End Set
        End Property

        ''' Does Recovery Type Apply
        Public Property DoesRecoveryTypeApply As Boolean
            Get
                Return m_DoesRecoveryTypeApply
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DoesRecoveryTypeApply, value, "DoesRecoveryTypeApply", True)
            End Set
        End Property

        ''' Payee Required
        Public Property ClaimTransactionPayeeRequiredId As Integer
            Get
                Return m_ClaimTransactionPayeeRequiredId
            End Get
            Set(value As Integer)
                ' Holds an id, not a yes/no flag; the property passes any Integer through to
                ' SetFieldValue without a range check of its own.
                SetFieldValue(m_ClaimTransactionPayeeRequiredId, value, "ClaimTransactionPayeeRequiredId", True)
            End Set
        End Property

        ''' Show Target
        Public Property ShowTarget As Boolean
            Get
                Return m_ShowTarget
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ShowTarget, value, "ShowTarget", True)
            End Set
        End Property

        ''' Show Deduct
        Public Property ShowDeduct As Boolean
            Get
                Return m_ShowDeduct
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ShowDeduct, value, "ShowDeduct", True)
            End Set
        End Property

        ''' <summary>
        ''' Maps to claimtransactionpttoorequired_id. Like ClaimTransactionPayeeRequiredId it is an
        ''' Integer id, so 0 is the value dropped from the message.
        ''' </summary>
        Public Property ClaimTransactionPTTOORequiredId As Integer
            Get
                Return m_ClaimTransactionPTTOORequiredId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionPTTOORequiredId, value, "ClaimTransactionPTTOORequiredId", True)
            End Set
        End Property

        ''' <summary>
        ''' IsPayment is stored independently of DoesPaymentTypeApply and DoesRecoveryTypeApply;
        ''' setting one does not change the others.
        ''' </summary>
        Public Property IsPayment As Boolean
            Get
                Return m_IsPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsPayment, value, "IsPayment", True)
            End Set
        End Property

        Public Property AllowRecordOnly As Boolean
            Get
                Return m_AllowRecordOnly
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AllowRecordOnly, value, "AllowRecordOnly", True)
            End Set
        End Property

        Public Property AllowDeny As Boolean
            Get
                Return m_AllowDeny
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AllowDeny, value, "AllowDeny", True)
            End Set
        End Property

        ''' <summary>
        ''' The adjust_ properties from here through AdjustOtherRecovery are Integer pass-throughs
        ''' to their columns; the property itself does no range check, so negative values reach
        ''' SetFieldValue as given.
        ''' </summary>
        Public Property AdjustIndemnityReserve As Integer
            Get
                Return m_AdjustIndemnityReserve
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustIndemnityReserve, value, "AdjustIndemnityReserve", True)
            End Set
        End Property

        Public Property AdjustIndemnityPaid As Integer
            Get
                Return m_AdjustIndemnityPaid
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustIndemnityPaid, value, "AdjustIndemnityPaid", True)
            End Set
        End Property

        Public Property AdjustAlaeReserve As Integer
            Get
                Return m_AdjustAlaeReserve
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustAlaeReserve, value, "AdjustAlaeReserve", True)
            End Set
        End Property

        Public Property AdjustAlaePaid As Integer
            Get
                Return m_AdjustAlaePaid
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustAlaePaid, value, "AdjustAlaePaid", True)
            End Set
        End Property

        Public Property AdjustExpenseReserve As Integer
            Get
                Return m_AdjustExpenseReserve
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustExpenseReserve, value, "AdjustExpenseReserve", True)
            End Set
        End Property

        Public Property AdjustExpensePaid As Integer
            Get
                Return m_AdjustExpensePaid
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustExpensePaid, value, "AdjustExpensePaid", True)
            End Set
        End Property

        Public Property AdjustExpenseRecovery As Integer
            Get
                Return m_AdjustExpenseRecovery
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustExpenseRecovery, value, "AdjustExpenseRecovery", True)
            End Set
        End Property

        ''' <summary>
        ''' AdjustAntExpenseRecovery and AdjustExpenseRecovery are separate fields; setting one
        ''' leaves the other unchanged.
        ''' </summary>
        Public Property AdjustAntExpenseRecovery As Integer
            Get
                Return m_AdjustAntExpenseRecovery
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustAntExpenseRecovery, value, "AdjustAntExpenseRecovery", True)
            End Set
        End Property

        Public Property AdjustAntSalvage As Integer
            Get
                Return m_AdjustAntSalvage
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustAntSalvage, value, "AdjustAntSalvage", True)
            End Set
        End Property


        Public Property AdjustSalvage As Integer
            Get
                Return m_AdjustSalvage
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustSalvage, value, "AdjustSalvage", True)
            End Set
        End Property

        Public Property AdjustAntSubro As Integer
            Get
                Return m_AdjustAntSubro
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustAntSubro, value, "AdjustAntSubro", True)
            End Set
        End Property

        Public Property AdjustSubro As Integer
            Get
                Return m_AdjustSubro
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustSubro, value, "AdjustSubro", True)
            End Set
        End Property

        Public Property AdjustAntOtherRecovery As Integer
            Get
                Return m_AdjustAntOtherRecovery
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustAntOtherRecovery, value, "AdjustAntOtherRecovery", True)
            End Set
        End Property

        Public Property AdjustOtherRecovery As Integer
            Get
                Return m_AdjustOtherRecovery
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustOtherRecovery, value, "AdjustOtherRecovery", True)
            End Set
        End Property

        ''' <summary>
        ''' ViewOnly is a plain stored flag; nothing in this class stops other properties from being
        ''' set while it is True.
        ''' </summary>
        Public Property ViewOnly As Boolean
            Get
                Return m_ViewOnly
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ViewOnly, value, "ViewOnly", True)
            End Set
        End Property

        Public Property AdjustDeductible As Integer
            Get
                Return m_AdjustDeductible
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustDeductible, value, "AdjustDeductible", True)
            End Set
        End Property

        Public Property DeductReimbursement As Boolean
            Get
                Return m_DeductReimbursement
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DeductReimbursement, value, "DeductReimbursement", True)
            End Set
        End Property

        Public Property AllowAutoAssignedPayee As Boolean
            Get
                Return m_AllowAutoAssignedPayee
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AllowAutoAssignedPayee, value, "AllowAutoAssignedPayee", True)
            End Set
        End Property

        ''' <summary>
        ''' StatsClaimTransactionTypeId reads back as 0 whenever the member was absent from the
        ''' message.
        ''' </summary>
        Public Property StatsClaimTransactionTypeId As Integer
            Get
                Return m_StatsClaimTransactionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StatsClaimTransactionTypeId, value, "StatsClaimTransactionTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' RequireManual and DisableManual are independent Boolean fields; the class allows both to
        ''' be True at the same time.
        ''' </summary>
        Public Property RequireManual As Boolean
            Get
                Return m_RequireManual
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RequireManual, value, "RequireManual", True)
            End Set
        End Property

        Public Property ExcludeFromLimitValidation As Boolean
            Get
                Return m_ExcludeFromLimitValidation
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeFromLimitValidation, value, "ExcludeFromLimitValidation", True)
            End Set
        End Property

        Public Property AdjustFinancials As Boolean
            Get
                Return m_AdjustFinancials
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AdjustFinancials, value, "AdjustFinancials", True)
            End Set
        End Property

        Public Property DisableManual As Boolean
            Get
                Return m_DisableManual
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DisableManual, value, "DisableManual", True)
            End Set
        End Property

        Public Property ShowCoinsurance As Boolean
            Get
                Return m_ShowCoinsurance
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ShowCoinsurance, value, "ShowCoinsurance", True)
            End Set
        End Property

        Public Property ShowMailingInstructions As Boolean
            Get
                Return m_ShowMailingInstructions
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ShowMailingInstructions, value, "ShowMailingInstructions", True)
            End Set
        End Property
#End Region
#Region " Custom Serialization "
        ''' <summary>
        ''' Example: a Description of three spaces becomes Nothing here, so with EmitDefaultValue
        ''' False the member is not written at all, and the receiver's field stays Nothing until
        ''' OnDeserialized turns it into String.Empty.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Do custom conversions prior to WCF Serialization
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' Description2 gets the same treatment; a value with any visible character goes out
            ' unchanged, surrounding spaces included.
            If String.IsNullOrWhiteSpace(m_Description2) Then m_Description2 = Nothing
        End Sub

        ''' <summary>
        ''' After writing, the sender's own fields are set to String.Empty, not back to their
        ''' original text, so a whitespace-only description such as three spaces is an empty string
        ''' on the sending object from now on.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Do custom conversions after WCF serialization
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
        End Sub

        ''' <summary>
        ''' Whether a description member was omitted from the message or present, every deserialized
        ''' instance ends with non-Nothing descriptions, so readers can call string methods on them
        ''' without a null check.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Do custom conversions after WCF deserialization
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
        End Sub
#End Region
    End Class
End Namespace
