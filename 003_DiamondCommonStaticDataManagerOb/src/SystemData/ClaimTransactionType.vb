' Maps one claim transaction type row onto a serializable object that extends
' GenericDescriptionSystemObject with 37 settings of its own: integer ids, flags and integer
' Adjust values. A constructor hands a DataRow, or the row behind a DataRowView, to the base
' constructor, and the LoadObjectSpecificFromDataRow override copies this class's own columns into
' the properties by lowercase column name. Most setters pass the value to the base SetFieldValue
' together with the property's name. ClaimTransactionTypeId, ClaimTransactionCategoryId,
' ShowMailingInstructions and ClaimDigitalPaymentTypeId assign their fields directly instead. Each
' field carries a DataMember name, which is what the data contract serializer reads and writes.
Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' The DataContract namespace and each DataMember Name define the serialized shape, separately
    ''' from the field and property names, so changing either breaks exchange with code that still
    ''' expects the old shape. Serializable allows formatters that work on the m_ field names
    ''' themselves, so renaming a field matters there too.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimTransactionType
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        ''' <summary>
        ''' This field is Private, like the category id and ClaimDigitalPaymentTypeId. Derived
        ''' classes therefore reach it only through its property, whose setter bypasses
        ''' SetFieldValue.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionTypeId")> Private m_ClaimTransactionTypeId As Int32
        <DataMember(Name:="ClaimTransactionCategoryId")> Private m_ClaimTransactionCategoryId As Int32
        ''' <summary>
        ''' The fields from here on are Protected, so a derived class can write them directly and
        ''' skip the SetFieldValue call that their property setters make.
        ''' </summary>
        <DataMember(Name:="Description2")> Protected m_Description2 As String
        <DataMember(Name:="DoesPaymentTypeApply")> Protected m_DoesPaymentTypeApply As Boolean
        <DataMember(Name:="DoesRecoveryTypeApply")> Protected m_DoesRecoveryTypeApply As Boolean
        ''' <summary>
        ''' This is an integer id, not a flag, and it is read from claimtransactionpayeerequired_id.
        ''' The PTTOO field below is the same kind of value.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionPayeeRequiredId")> Protected m_ClaimTransactionPayeeRequiredId As Int32
        <DataMember(Name:="ShowTarget")> Protected m_ShowTarget As Boolean
        <DataMember(Name:="ShowDeduct")> Protected m_ShowDeduct As Boolean
        <DataMember(Name:="ClaimTransactionPTTOORequiredId")> Protected m_ClaimTransactionPTTOORequiredId As Int32
        <DataMember(Name:="IsPayment")> Protected m_IsPayment As Boolean
        <DataMember(Name:="AllowRecordOnly")> Protected m_AllowRecordOnly As Boolean
        ''' <summary>
        ''' The Adjust fields from here through AdjustOtherRecovery, and AdjustDeductible further
        ''' down, are Int32 values rather than flags. Each is filled from an adjust_ column by
        ''' CType. AdjustFinancials is the only Adjust member that is Boolean.
        ''' </summary>
        <DataMember(Name:="AdjustIndemnityReserve")> Protected m_AdjustIndemnityReserve As Int32
        <DataMember(Name:="AdjustIndemnityPaid")> Protected m_AdjustIndemnityPaid As Int32
        <DataMember(Name:="AdjustAlaeReserve")> Protected m_AdjustAlaeReserve As Int32
        <DataMember(Name:="AdjustAlaePaid")> Protected m_AdjustAlaePaid As Int32
        <DataMember(Name:="AdjustExpenseReserve")> Protected m_AdjustExpenseReserve As Int32
        <DataMember(Name:="AdjustExpensePaid")> Protected m_AdjustExpensePaid As Int32
        <DataMember(Name:="AdjustExpenseRecovery")> Protected m_AdjustExpenseRecovery As Int32
        <DataMember(Name:="AdjustAntExpenseRecovery")> Protected m_AdjustAntExpenseRecovery As Int32
        <DataMember(Name:="AdjustAntSalvage")> Protected m_AdjustAntSalvage As Int32
        <DataMember(Name:="AdjustSalvage")> Protected m_AdjustSalvage As Int32
        <DataMember(Name:="AdjustAntSubro")> Protected m_AdjustAntSubro As Int32
        <DataMember(Name:="AdjustSubro")> Protected m_AdjustSubro As Int32
        <DataMember(Name:="AdjustAntOtherRecovery")> Protected m_AdjustAntOtherRecovery As Int32
        <DataMember(Name:="AdjustOtherRecovery")> Protected m_AdjustOtherRecovery As Int32
        <DataMember(Name:="ViewOnly")> Protected m_ViewOnly As Boolean
        <DataMember(Name:="AdjustDeductible")> Protected m_AdjustDeductible As Int32
        <DataMember(Name:="DeductReimbursement")> Protected m_DeductReimbursement As Boolean
        <DataMember(Name:="AllowAutoAssignedPayee")> Protected m_AllowAutoAssignedPayee As Boolean
        ''' <summary>
        ''' A second transaction type id, held as an integer; nothing in this class ties it to
        ''' ClaimTransactionTypeId.
        ''' </summary>
        <DataMember(Name:="StatsClaimTransactionTypeId")> Protected m_StatsClaimTransactionTypeId As Int32
        <DataMember(Name:="RequireManual")> Protected m_RequireManual As Boolean
        <DataMember(Name:="ExcludeFromLimitValidation")> Protected m_ExcludeFromLimitValidation As Boolean
        <DataMember(Name:="AdjustFinancials")> Protected m_AdjustFinancials As Boolean
        <DataMember(Name:="DisableManual")> Protected m_DisableManual As Boolean
        <DataMember(Name:="ShowCoinsurance")> Protected m_ShowCoinsurance As Boolean
        <DataMember(Name:="ShowMailingInstructions")> Protected m_ShowMailingInstructions As Boolean
        ''' <summary>
        ''' Private, and written directly by its setter, like the two ids at the top of the list.
        ''' </summary>
        <DataMember(Name:="ClaimDigitalPaymentTypeId")> Private m_ClaimDigitalPaymentTypeId As Int32


#End Region

#Region " Constructor "

        ''' <summary>
        ''' Creates an object without reading any row, for callers that fill in the properties
        ''' themselves.
        ''' </summary>
        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Reduces the view to its DataRow so that both row constructors reach the base the same
        ''' way. A Nothing view throws NullReferenceException when Row is read.
        ''' </summary>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        ''' <summary>
        ''' The base constructor receives the row; the columns specific to this class are read in
        ''' LoadObjectSpecificFromDataRow below.
        ''' </summary>
        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

#End Region

#Region " Method: LoadObjectSpecificFromDataRow "

        ''' <summary>
        ''' Fills every property of this class from the row, in declaration order, by lowercase
        ''' column name. A missing column throws ArgumentException from the DataRow indexer, and a
        ''' DBNull in any CType read throws InvalidCastException. Because the assignments happen one
        ''' at a time, a failure partway leaves the earlier properties already set. For example, a
        ''' null adjust_salvage leaves every property above it loaded and every property below it
        ''' unchanged.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ' These two ids, and the last two properties in the method, assign their fields
            ' directly; every other assignment here goes through SetFieldValue.
            ClaimTransactionTypeId = CType(dr("claimtransactiontype_id"), Int32)
            ClaimTransactionCategoryId = CType(dr("claimtransactioncategory_id"), Int32)
            ' ToString turns DBNull into an empty string, so a null dscr2 loads without error
            ' where the CType reads around it would throw.
            Description2 = dr("dscr2").ToString
            ' CType from Object to Boolean accepts a bit or boolean column and also numbers, where
            ' any nonzero value is True: 1 gives True and 0 gives False.
            DoesPaymentTypeApply = CType(dr("does_payment_type_apply"), Boolean)
            DoesRecoveryTypeApply = CType(dr("does_recovery_type_apply"), Boolean)
            ClaimTransactionPayeeRequiredId = CType(dr("claimtransactionpayeerequired_id"), Int32)
            ShowTarget = CType(dr("show_target"), Boolean)
            ShowDeduct = CType(dr("show_deduct"), Boolean)
            ClaimTransactionPTTOORequiredId = CType(dr("claimtransactionpttoorequired_id"), Int32)
            IsPayment = CType(dr("is_payment"), Boolean)
            AllowRecordOnly = CType(dr("allow_record_only"), Boolean)
            ' Integer reads throw OverflowException for values beyond the Int32 range, such as
            ' 3000000000. They round fractional values to the nearest even integer, so 2.5 becomes
            ' 2 and 3.5 becomes 4.
            AdjustIndemnityReserve = CType(dr("adjust_indemnity_reserve"), Int32)
            AdjustIndemnityPaid = CType(dr("adjust_indemnity_paid"), Int32)
            AdjustAlaeReserve = CType(dr("adjust_alae_reserve"), Int32)
            AdjustAlaePaid = CType(dr("adjust_alae_paid"), Int32)
            AdjustExpenseReserve = CType(dr("adjust_expense_reserve"), Int32)
            AdjustExpensePaid = CType(dr("adjust_expense_paid"), Int32)
            AdjustExpenseRecovery = CType(dr("adjust_expense_recovery"), Int32)
            AdjustAntExpenseRecovery = CType(dr("adjust_ant_expense_recovery"), Int32)
            AdjustAntSalvage = CType(dr("adjust_ant_salvage"), Int32)
            AdjustSalvage = CType(dr("adjust_salvage"), Int32)
            AdjustAntSubro = CType(dr("adjust_ant_subro"), Int32)
            AdjustSubro = CType(dr("adjust_subro"), Int32)
            AdjustAntOtherRecovery = CType(dr("adjust_ant_other_recovery"), Int32)
            AdjustOtherRecovery = CType(dr("adjust_other_recovery"), Int32)
            ViewOnly = CType(dr("view_only"), Boolean)
            AdjustDeductible = CType(dr("adjust_deductible"), Int32)
            DeductReimbursement = CType(dr("deduct_reimbursement"), Boolean)
            AllowAutoAssignedPayee = CType(dr("allow_auto_assigned_payee"), Boolean)
            StatsClaimTransactionTypeId = CType(dr("statsclaimtransactiontype_id"), Int32)
            RequireManual = CType(dr("require_manual"), Boolean)
            ExcludeFromLimitValidation = CType(dr("exclude_from_limit_validation"), Boolean)
            AdjustFinancials = CType(dr("adjust_financials"), Boolean)
            DisableManual = CType(dr("disable_manual"), Boolean)
            ShowCoinsurance = CType(dr("show_coinsurance"), Boolean)
            ShowMailingInstructions = CType(dr("show_mailing_instructions"), Boolean)
            ' Integer and Int32 name the same type, so this read behaves like the other integer
            ' columns.
            ClaimDigitalPaymentTypeId = CType(dr("claimdigitalpaymenttype_id"), Integer)
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Reads and writes the private field with no SetFieldValue call, so whatever SetFieldValue
        ''' does for the other properties does not happen here.
        ''' </summary>
        Public Property ClaimTransactionTypeId() As Int32
            Get
                Return m_ClaimTransactionTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimTransactionTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Same direct pattern as ClaimTransactionTypeId.
        ''' </summary>
        Public Property ClaimTransactionCategoryId() As Int32
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimTransactionCategoryId = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter passes the field, the new value, the property's name as a string and True to
        ''' the base SetFieldValue. The compiler does not check that string, so renaming the
        ''' property means updating it by hand.
        ''' </summary>
        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description2, value, "Description2", True)
            End Set
        End Property
        ''' <summary>
        ''' The flags from here on use the same SetFieldValue pattern, each naming its own property.
        ''' </summary>
        Public Property DoesPaymentTypeApply() As Boolean
            Get
                Return m_DoesPaymentTypeApply
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DoesPaymentTypeApply, value, "DoesPaymentTypeApply", True)
            End Set
        End Property
        Public Property DoesRecoveryTypeApply() As Boolean
            Get
                Return m_DoesRecoveryTypeApply
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DoesRecoveryTypeApply, value, "DoesRecoveryTypeApply", True)
            End Set
        End Property
        ''' <summary>
        ''' An integer id routed through SetFieldValue exactly like the flags; only the field type
        ''' differs.
        ''' </summary>
        Public Property ClaimTransactionPayeeRequiredId() As Int32
            Get
                Return m_ClaimTransactionPayeeRequiredId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimTransactionPayeeRequiredId, value, "ClaimTransactionPayeeRequiredId", True)
            End Set
        End Property
        Public Property ShowTarget() As Boolean
            Get
                Return m_ShowTarget
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowTarget, value, "ShowTarget", True)
            End Set
        End Property
        Public Property ShowDeduct() As Boolean
            Get
                Return m_ShowDeduct
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowDeduct, value, "ShowDeduct", True)
            End Set
        End Property
        Public Property ClaimTransactionPTTOORequiredId() As Int32
            Get
                Return m_ClaimTransactionPTTOORequiredId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimTransactionPTTOORequiredId, value, "ClaimTransactionPTTOORequiredId", True)
            End Set
        End Property
        Public Property IsPayment() As Boolean
            Get
                Return m_IsPayment
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsPayment, value, "IsPayment", True)
            End Set
        End Property
        Public Property AllowRecordOnly() As Boolean
            Get
                Return m_AllowRecordOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AllowRecordOnly, value, "AllowRecordOnly", True)
            End Set
        End Property
        ''' <summary>
        ''' Every Adjust integer property from here to AdjustOtherRecovery repeats this shape: one
        ''' field per property, and one matching name string for each.
        ''' </summary>
        Public Property AdjustIndemnityReserve() As Int32
            Get
                Return m_AdjustIndemnityReserve
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustIndemnityReserve, value, "AdjustIndemnityReserve", True)
            End Set
        End Property
        Public Property AdjustIndemnityPaid() As Int32
            Get
                Return m_AdjustIndemnityPaid
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustIndemnityPaid, value, "AdjustIndemnityPaid", True)
            End Set
        End Property
        Public Property AdjustAlaeReserve() As Int32
            Get
                Return m_AdjustAlaeReserve
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustAlaeReserve, value, "AdjustAlaeReserve", True)
            End Set
        End Property
        Public Property AdjustAlaePaid() As Int32
            Get
                Return m_AdjustAlaePaid
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustAlaePaid, value, "AdjustAlaePaid", True)
            End Set
        End Property
        Public Property AdjustExpenseReserve() As Int32
            Get
                Return m_AdjustExpenseReserve
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustExpenseReserve, value, "AdjustExpenseReserve", True)
            End Set
        End Property
        Public Property AdjustExpensePaid() As Int32
            Get
                Return m_AdjustExpensePaid
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustExpensePaid, value, "AdjustExpensePaid", True)
            End Set
        End Property
        Public Property AdjustExpenseRecovery() As Int32
            Get
                Return m_AdjustExpenseRecovery
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustExpenseRecovery, value, "AdjustExpenseRecovery", True)
            End Set
        End Property
        Public Property AdjustAntExpenseRecovery() As Int32
            Get
                Return m_AdjustAntExpenseRecovery
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustAntExpenseRecovery, value, "AdjustAntExpenseRecovery", True)
            End Set
        End Property
        Public Property AdjustAntSalvage() As Int32
            Get
                Return m_AdjustAntSalvage
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustAntSalvage, value, "AdjustAntSalvage", True)
            End Set
        End Property
        Public Property AdjustSalvage() As Int32
            Get
                Return m_AdjustSalvage
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustSalvage, value, "AdjustSalvage", True)
            End Set
        End Property
        Public Property AdjustAntSubro() As Int32
            Get
                Return m_AdjustAntSubro
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustAntSubro, value, "AdjustAntSubro", True)
            End Set
        End Property
        Public Property AdjustSubro() As Int32
            Get
                Return m_AdjustSubro
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustSubro, value, "AdjustSubro", True)
            End Set
        End Property
        Public Property AdjustAntOtherRecovery() As Int32
            Get
                Return m_AdjustAntOtherRecovery
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustAntOtherRecovery, value, "AdjustAntOtherRecovery", True)
            End Set
        End Property
        Public Property AdjustOtherRecovery() As Int32
            Get
                Return m_AdjustOtherRecovery
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustOtherRecovery, value, "AdjustOtherRecovery", True)
            End Set
        End Property
        ''' <summary>
        ''' ViewOnly breaks the run of Adjust properties but follows the same SetFieldValue pattern.
        ''' </summary>
        Public Property ViewOnly() As Boolean
            Get
                Return m_ViewOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ViewOnly, value, "ViewOnly", True)
            End Set
        End Property
        ''' <summary>
        ''' An integer like the earlier Adjust properties, loaded from adjust_deductible.
        ''' </summary>
        Public Property AdjustDeductible() As Int32
            Get
                Return m_AdjustDeductible
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AdjustDeductible, value, "AdjustDeductible", True)
            End Set
        End Property
        Public Property DeductReimbursement() As Boolean
            Get
                Return m_DeductReimbursement
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DeductReimbursement, value, "DeductReimbursement", True)
            End Set
        End Property
        Public Property AllowAutoAssignedPayee() As Boolean
            Get
                Return m_AllowAutoAssignedPayee
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AllowAutoAssignedPayee, value, "AllowAutoAssignedPayee", True)
            End Set
        End Property
        ''' <summary>
        ''' An integer id stored through SetFieldValue, unlike ClaimTransactionTypeId, whose setter
        ''' writes its field directly.
        ''' </summary>
        Public Property StatsClaimTransactionTypeId() As Int32
            Get
                Return m_StatsClaimTransactionTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_StatsClaimTransactionTypeId, value, "StatsClaimTransactionTypeId", True)
            End Set
        End Property
        Public Property RequireManual() As Boolean
            Get
                Return m_RequireManual
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_RequireManual, value, "RequireManual", True)
            End Set
        End Property
        Public Property ExcludeFromLimitValidation() As Boolean
            Get
                Return m_ExcludeFromLimitValidation
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ExcludeFromLimitValidation, value, "ExcludeFromLimitValidation", True)
            End Set
        End Property
        ''' <summary>
        ''' Boolean, even though it shares the Adjust prefix with the integer properties above.
        ''' </summary>
        Public Property AdjustFinancials() As Boolean
            Get
                Return m_AdjustFinancials
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AdjustFinancials, value, "AdjustFinancials", True)
            End Set
        End Property

        ''' <summary>
        ''' DisableManual and RequireManual are separate flags loaded from separate columns; this
        ''' class does not check them against each other.
        ''' </summary>
        Public Property DisableManual() As Boolean
            Get
                Return m_DisableManual
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DisableManual, value, "DisableManual", True)
            End Set
        End Property
        Public Property ShowCoinsurance() As Boolean
            Get
                Return m_ShowCoinsurance
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowCoinsurance, value, "ShowCoinsurance", True)
            End Set
        End Property

        ''' <summary>
        ''' Writes its field directly, so unlike the flags around it no SetFieldValue call is made,
        ''' even when the loader sets it.
        ''' </summary>
        Public Property ShowMailingInstructions() As Boolean
            Get
                Return m_ShowMailingInstructions
            End Get
            Set(ByVal value As Boolean)
                m_ShowMailingInstructions = value
            End Set
        End Property

        ''' <summary>
        ''' Also a direct assignment. Because the field is Private, derived classes can change it
        ''' only through this property.
        ''' </summary>
        Public Property ClaimDigitalPaymentTypeId() As Int32
            Get
                Return m_ClaimDigitalPaymentTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimDigitalPaymentTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
