' Holds one form version's settings, loaded from a single data row and exposed for data-contract
' serialization. These include ids, edition and effective/expiration dates, print-copy flags, and
' claim and notification settings. Each constructor hands a row, or a view's underlying Row, to
' the base constructor, and LoadObjectSpecificFromDataRow copies over fifty columns into the
' properties. Every column except include_with_xactware_import_assignment must exist and hold a
' non-null value, or the load throws partway through. Most properties wrap a private field that
' carries the DataMember name. Two are auto-properties serialized under their own names, and a few
' wire names differ from the property names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace SystemData
    <Serializable()>
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")>
    Public Class FormVersion
        Inherits GenericSystemObject

#Region " Constructors "
        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Because drv.Row is read first, a Nothing view fails with NullReferenceException before
        ''' the base constructor is reached.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

#End Region

        ''' <summary>
        ''' No assignment depends on another. Their order matters only because the first bad column
        ''' stops the method: properties set before it are already filled, and those after it keep
        ''' their prior values.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.OneTimeNotificationFormTypeId = CType(dr("onetimenotificationformtype_id"), Integer)
            Me.CompanyStateLobId = CType(dr("companystatelob_id"), Integer)
            ' Convert.ToDateTime returns a DateTime value unchanged and parses a string with the
            ' current culture. It throws InvalidCastException for DBNull, so every date column
            ' here must be non-null.
            Me.EditionDate = Convert.ToDateTime(dr("edition_date"))
            ' ToString maps DBNull to an empty string. After a load, EditionVersion,
            ' FormDescription, FormNumber, LegalFormName and NotificationMessage are therefore
            ' never Nothing, though a default-constructed instance still holds Nothing in them.
            Me.EditionVersion = dr("edition_version").ToString
            ' Convert.ToBoolean returns a bit value as is and treats any non-zero number as True,
            ' so 2 gives True and 0 gives False. DBNull throws InvalidCastException.
            Me.ExcludeFromDisplay = Convert.ToBoolean(dr("excludefromdisplay"))
            Me.FormDescription = dr("form_description").ToString
            ' CType widens smaller integer column types to Integer. It throws InvalidCastException
            ' on DBNull and OverflowException for a 64-bit value beyond Integer's range.
            Me.FormId = CType(dr("form_id"), Integer)
            Me.FormNumber = dr("form_number").ToString
            Me.ListOnDec = Convert.ToBoolean(dr("listondec"))
            Me.FormSortGroupId = CType(dr("formsortgroup_id"), Integer)
            Me.FormCategoryTypeId = CType(dr("formcategorytype_id"), Integer)
            Me.PrintFormTypeId = CType(dr("printformtype_id"), Integer)
            Me.FormVersionId = CType(dr("formversion_id"), Integer)
            Me.ManualForm = Convert.ToBoolean(dr("manual_form"))
            Me.NewEffectiveDate = Convert.ToDateTime(dr("new_effective_date"))
            Me.NewExpirationDate = Convert.ToDateTime(dr("new_expiration_date"))
            Me.NewFormVersionId = CType(dr("new_formversion_id"), Integer)
            ' In these column names ai, ho, sp and billto map to the AdditionalInterest,
            ' HomeOffice, SpecialPayor and BillTo property names.
            Me.PrintAdditionalInterestCopy = Convert.ToBoolean(dr("print_ai_copy"))
            Me.EliosAdditionalInterestCopy = Convert.ToBoolean(dr("elios_ai_copy"))
            Me.PrintAgencyCopy = Convert.ToBoolean(dr("print_agency_copy"))
            Me.PrintBillToCopy = Convert.ToBoolean(dr("print_billto_copy"))
            Me.PrintForm = Convert.ToBoolean(dr("print_form"))
            Me.PrintHomeOfficeCopy = Convert.ToBoolean(dr("print_ho_copy"))
            Me.PrintInsuredCopy = Convert.ToBoolean(dr("print_insured_copy"))
            Me.PrintClaimantCopy = Convert.ToBoolean(dr("print_claimant_copy"))
            Me.PrintOnce = Convert.ToBoolean(dr("print_once"))
            Me.PrintOncePerPackage = Convert.ToBoolean(dr("printonceperpackage"))
            Me.PrintSpecialPayorCopy = Convert.ToBoolean(dr("print_sp_copy"))
            Me.PrintTypeId = CType(dr("printtype_id"), Integer)
            ' The ren_ columns feed the Renewal date properties, kept separate from the new_ pair
            ' read above.
            Me.RenewalEffectiveDate = Convert.ToDateTime(dr("ren_effective_date"))
            Me.RenewalExpirationDate = Convert.ToDateTime(dr("ren_expiration_date"))
            Me.AgencyPrintDependent = Convert.ToBoolean(dr("agency_print_dependent"))
            Me.LegalFormName = dr("legal_form_name").ToString()
            Me.MultiYearFormTypeId = CType(dr("multiyearformtype_id"), Integer)
            Me.PrintLocationInsuredHome = Convert.ToBoolean(dr("printlocation_insured_home"))
            Me.PrintLocationInsuredAgency = Convert.ToBoolean(dr("printlocation_insured_agency"))
            Me.IsClaimForm = Convert.ToBoolean(dr("is_claim_form"))
            Me.CreateEliosOnAIDelete = Convert.ToBoolean(dr("create_elios_on_ai_delete"))
            Me.CanEmail = Convert.ToBoolean(dr("can_email"))
            ' The column is formversion_group, without an _id suffix, yet it fills
            ' FormVersionGroupId.
            Me.FormVersionGroupId = CType(dr("formversion_group"), Integer)
            Me.Fixed = Convert.ToBoolean(dr("fixed"))
            Me.PrintThirdPartyCopy = Convert.ToBoolean(dr("print_thirdparty_copy"))
            Me.ReprintPolicyPackageForm = Convert.ToBoolean(dr("reprint_policy_package_form"))
            Me.BaseFormCategoryTypeId = CType(dr("baseformcategorytype_id"), Integer)
            ' DirectCast unboxes without converting, so the column's runtime type must equal the
            ' enum's underlying type exactly, unlike the widening CType conversions. It also does
            ' no range check, so a number with no matching enum member is kept as is.
            Me.ClaimFormLevelId = DirectCast(dr("claimformlevel_id"), Diamond.Common.Enums.Claims.ClaimFormLevel)
            Me.PrintAdditionalPolicyholderCopy = Convert.ToBoolean(dr("print_additionalpolicyholder_copy"))
            ' is_create_bill fills IsCreateBill, which is serialized under the name
            ' IsCreateInvoice.
            Me.IsCreateBill = Convert.ToBoolean(dr("is_create_bill"))
            ' Narrowing to Byte accepts 0 through 255, so a form_order of 256 raises
            ' OverflowException.
            Me.FormOrder = CType(dr("form_order"), Byte)
            Me.RequireEsignAgentSignerSelection = Convert.ToBoolean(dr("require_esign_agent_signer_selection"))
            ' Looking up Columns by name returns Nothing for an absent column, so rows without
            ' this column still load. The property then keeps its current value, which is False on
            ' a new instance. Any other missing column, read through dr(...), raises
            ' ArgumentException instead.
            If dr.Table.Columns("include_with_xactware_import_assignment") IsNot Nothing Then
                Me.IncludeWithXactwareImportAssignment = Convert.ToBoolean(dr("include_with_xactware_import_assignment"))
            End If
            Me.IsEligibleForNotification = Convert.ToBoolean(dr("is_eligible_for_notification"))
            Me.NotificationMessage = dr("notification_message").ToString()
            ' Convert.ToInt32 treats numeric values like the CType conversions and also parses
            ' numeric strings, so "7" gives 7. DBNull still throws.
            Me.EdocsTypeId = Convert.ToInt32(dr("edocstype_id"))
        End Sub

        ''' <summary>
        ''' Each private field below carries the DataMember name used on the wire. Renaming a
        ''' wrapping property leaves the contract unchanged, but changing a DataMember Name breaks
        ''' existing clients.
        ''' </summary>
        <DataMember(Name:="FormVersionId")>
        Private m_FormVersionId As Integer

        Public Property FormVersionId() As Integer
            Get
                Return Me.m_FormVersionId
            End Get
            Set(value As Integer)
                Me.m_FormVersionId = value
            End Set
        End Property

        <DataMember(Name:="FormId")>
        Private m_FormId As Integer

        Public Property FormId() As Integer
            Get
                Return Me.m_FormId
            End Get
            Set(value As Integer)
                Me.m_FormId = value
            End Set
        End Property

        <DataMember(Name:="FormVersionGroupId")>
        Private m_FormVersionGroupId As Integer

        Public Property FormVersionGroupId() As Integer
            Get
                Return Me.m_FormVersionGroupId
            End Get
            Set(value As Integer)
                Me.m_FormVersionGroupId = value
            End Set
        End Property

        ''' <summary>
        ''' Read from the listondec column.
        ''' </summary>
        <DataMember(Name:="ListOnDec")>
        Private m_ListOnDec As Boolean

        Public Property ListOnDec() As Boolean
            Get
                Return Me.m_ListOnDec
            End Get
            Set(value As Boolean)
                Me.m_ListOnDec = value
            End Set
        End Property

        ''' <summary>
        ''' The field name is lowercase, but only the DataMember name FormSortGroupId appears in
        ''' serialized data.
        ''' </summary>
        <DataMember(Name:="FormSortGroupId")>
        Private m_formSortGroupId As Integer

        Public Property FormSortGroupId() As Integer
            Get
                Return Me.m_formSortGroupId
            End Get
            Set(value As Integer)
                Me.m_formSortGroupId = value
            End Set
        End Property

        <DataMember(Name:="CompanyStateLobId")>
        Private m_CompanyStateLobId As Integer

        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(value As Integer)
                Me.m_CompanyStateLobId = value
            End Set
        End Property

        ''' <summary>
        ''' The edition date and the new and renewal date pairs are plain DateTime values. An
        ''' instance that has not been loaded from a row holds DateTime.MinValue in each.
        ''' </summary>
        <DataMember(Name:="EditionDate")>
        Private m_EditionDate As Date

        Public Property EditionDate() As Date
            Get
                Return Me.m_EditionDate
            End Get
            Set(value As Date)
                Me.m_EditionDate = value
            End Set
        End Property

        <DataMember(Name:="LegalFormName")>
        Private m_LegalFormName As String

        Public Property LegalFormName() As String
            Get
                Return Me.m_LegalFormName
            End Get
            Set(value As String)
                Me.m_LegalFormName = value
            End Set
        End Property

        ''' <summary>
        ''' Read from new_effective_date and new_expiration_date. The two dates are stored
        ''' independently of each other.
        ''' </summary>
        <DataMember(Name:="NewEffectiveDate")>
        Private m_NewEffectiveDate As Date

        Public Property NewEffectiveDate() As Date
            Get
                Return Me.m_NewEffectiveDate
            End Get
            Set(value As Date)
                Me.m_NewEffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="NewExpirationDate")>
        Private m_NewExpirationDate As Date

        Public Property NewExpirationDate() As Date
            Get
                Return Me.m_NewExpirationDate
            End Get
            Set(value As Date)
                Me.m_NewExpirationDate = value
            End Set
        End Property

        ''' <summary>
        ''' Read from ren_effective_date; the matching expiration field below comes from
        ''' ren_expiration_date.
        ''' </summary>
        <DataMember(Name:="RenewalEffectiveDate")>
        Private m_RenewalEffectiveDate As Date

        Public Property RenewalEffectiveDate() As Date
            Get
                Return Me.m_RenewalEffectiveDate
            End Get
            Set(value As Date)
                Me.m_RenewalEffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="RenewalExpirationDate")>
        Private m_RenewalExpirationDate As Date

        Public Property RenewalExpirationDate() As Date
            Get
                Return Me.m_RenewalExpirationDate
            End Get
            Set(value As Date)
                Me.m_RenewalExpirationDate = value
            End Set
        End Property

        ''' <summary>
        ''' Read from the manual_form column.
        ''' </summary>
        <DataMember(Name:="ManualForm")>
        Private m_ManualForm As Boolean

        Public Property ManualForm() As Boolean
            Get
                Return Me.m_ManualForm
            End Get
            Set(value As Boolean)
                Me.m_ManualForm = value
            End Set
        End Property

        <DataMember(Name:="PrintForm")>
        Private m_PrintForm As Boolean

        Public Property PrintForm() As Boolean
            Get
                Return Me.m_PrintForm
            End Get
            Set(value As Boolean)
                Me.m_PrintForm = value
            End Set
        End Property

        <DataMember(Name:="EditionVersion")>
        Private m_EditionVersion As String

        Public Property EditionVersion() As String
            Get
                Return Me.m_EditionVersion
            End Get
            Set(value As String)
                Me.m_EditionVersion = value
            End Set
        End Property

        <DataMember(Name:="PrintFormTypeId")>
        Private m_PrintFormTypeId As Integer

        Public Property PrintFormTypeId() As Integer
            Get
                Return Me.m_PrintFormTypeId
            End Get
            Set(value As Integer)
                Me.m_PrintFormTypeId = value
            End Set
        End Property

        <DataMember(Name:="PrintAgencyCopy")>
        Private m_PrintAgencyCopy As Boolean

        Public Property PrintAgencyCopy() As Boolean
            Get
                Return Me.m_PrintAgencyCopy
            End Get
            Set(value As Boolean)
                Me.m_PrintAgencyCopy = value
            End Set
        End Property

        <DataMember(Name:="PrintBillToCopy")>
        Private m_PrintBillToCopy As Boolean

        Public Property PrintBillToCopy() As Boolean
            Get
                Return Me.m_PrintBillToCopy
            End Get
            Set(value As Boolean)
                Me.m_PrintBillToCopy = value
            End Set
        End Property

        <DataMember(Name:="PrintClaimantCopy")>
        Private m_PrintClaimantCopy As Boolean

        Public Property PrintClaimantCopy() As Boolean
            Get
                Return Me.m_PrintClaimantCopy
            End Get
            Set(value As Boolean)
                Me.m_PrintClaimantCopy = value
            End Set
        End Property

        <DataMember(Name:="PrintInsuredCopy")>
        Private m_PrintInsuredCopy As Boolean

        Public Property PrintInsuredCopy() As Boolean
            Get
                Return Me.m_PrintInsuredCopy
            End Get
            Set(value As Boolean)
                Me.m_PrintInsuredCopy = value
            End Set
        End Property

        <DataMember(Name:="PrintHomeOfficeCopy")>
        Private m_PrintHomeOfficeCopy As Boolean

        Public Property PrintHomeOfficeCopy() As Boolean
            Get
                Return Me.m_PrintHomeOfficeCopy
            End Get
            Set(value As Boolean)
                Me.m_PrintHomeOfficeCopy = value
            End Set
        End Property

        <DataMember(Name:="PrintSpecialPayorCopy")>
        Private m_PrintSpecialPayorCopy As Boolean

        Public Property PrintSpecialPayorCopy() As Boolean
            Get
                Return Me.m_PrintSpecialPayorCopy
            End Get
            Set(value As Boolean)
                Me.m_PrintSpecialPayorCopy = value
            End Set
        End Property

        ''' <summary>
        ''' Read from print_ai_copy.
        ''' </summary>
        <DataMember(Name:="PrintAdditionalInterestCopy")>
        Private m_PrintAdditionalInterestCopy As Boolean

        Public Property PrintAdditionalInterestCopy() As Boolean
            Get
                Return Me.m_PrintAdditionalInterestCopy
            End Get
            Set(value As Boolean)
                Me.m_PrintAdditionalInterestCopy = value
            End Set
        End Property

        ''' <summary>
        ''' Read from elios_ai_copy. CreateEliosOnAIDelete below comes from
        ''' create_elios_on_ai_delete.
        ''' </summary>
        <DataMember(Name:="EliosAdditionalInterestCopy")>
        Private m_EliosAdditionalInterestCopy As Boolean

        Public Property EliosAdditionalInterestCopy() As Boolean
            Get
                Return Me.m_EliosAdditionalInterestCopy
            End Get
            Set(value As Boolean)
                Me.m_EliosAdditionalInterestCopy = value
            End Set
        End Property

        <DataMember(Name:="CreateEliosOnAIDelete")>
        Private m_CreateEliosOnAIDelete As Boolean

        Public Property CreateEliosOnAIDelete() As Boolean
            Get
                Return Me.m_CreateEliosOnAIDelete
            End Get
            Set(value As Boolean)
                Me.m_CreateEliosOnAIDelete = value
            End Set
        End Property

        <DataMember(Name:="PrintOnce")>
        Private m_PrintOnce As Boolean

        Public Property PrintOnce() As Boolean
            Get
                Return Me.m_PrintOnce
            End Get
            Set(value As Boolean)
                Me.m_PrintOnce = value
            End Set
        End Property

        <DataMember(Name:="PrintTypeId")>
        Private m_PrintTypeId As Integer

        Public Property PrintTypeId() As Integer
            Get
                Return Me.m_PrintTypeId
            End Get
            Set(value As Integer)
                Me.m_PrintTypeId = value
            End Set
        End Property

        <DataMember(Name:="ExcludeFromDisplay")>
        Private m_ExcludeFromDisplay As Boolean

        Public Property ExcludeFromDisplay() As Boolean
            Get
                Return Me.m_ExcludeFromDisplay
            End Get
            Set(value As Boolean)
                Me.m_ExcludeFromDisplay = value
            End Set
        End Property

        ''' <summary>
        ''' Holds another form version's id, read from new_formversion_id. It is kept only as an
        ''' integer and is not resolved to a FormVersion here.
        ''' </summary>
        <DataMember(Name:="NewFormVersionId")>
        Private m_NewFormVersionId As Integer

        Public Property NewFormVersionId() As Integer
            Get
                Return Me.m_NewFormVersionId
            End Get
            Set(value As Integer)
                Me.m_NewFormVersionId = value
            End Set
        End Property

        ''' <summary>
        ''' Read from onetimenotificationformtype_id, the first column the loader touches.
        ''' </summary>
        <DataMember(Name:="OneTimeNotificationFormTypeId")>
        Private m_OneTimeNotificationFormTypeId As Integer

        Public Property OneTimeNotificationFormTypeId() As Integer
            Get
                Return Me.m_OneTimeNotificationFormTypeId
            End Get
            Set(value As Integer)
                Me.m_OneTimeNotificationFormTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Read from printonceperpackage, a flag separate from PrintOnce.
        ''' </summary>
        <DataMember(Name:="PrintOncePerPackage")>
        Private m_PrintOncePerPackage As Boolean

        Public Property PrintOncePerPackage() As Boolean
            Get
                Return Me.m_PrintOncePerPackage
            End Get
            Set(value As Boolean)
                Me.m_PrintOncePerPackage = value
            End Set
        End Property

        <DataMember(Name:="FormDescription")>
        Private m_FormDescription As String

        Public Property FormDescription() As String
            Get
                Return Me.m_FormDescription
            End Get
            Set(value As String)
                Me.m_FormDescription = value
            End Set
        End Property

        <DataMember(Name:="FormNumber")>
        Private m_FormNumber As String

        Public Property FormNumber() As String
            Get
                Return Me.m_FormNumber
            End Get
            Set(value As String)
                Me.m_FormNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Read from agency_print_dependent.
        ''' </summary>
        <DataMember(Name:="AgencyPrintDependent")>
        Private m_AgencyPrintDependent As Boolean

        Public Property AgencyPrintDependent() As Boolean
            Get
                Return Me.m_AgencyPrintDependent
            End Get
            Set(value As Boolean)
                Me.m_AgencyPrintDependent = value
            End Set
        End Property

        ''' <summary>
        ''' This and BaseFormCategoryTypeId come from the same column names that FormCategoryType
        ''' reads, formcategorytype_id and baseformcategorytype_id.
        ''' </summary>
        <DataMember(Name:="FormCategoryTypeId")>
        Private m_FormCategoryTypeId As Integer

        Public Property FormCategoryTypeId() As Integer
            Get
                Return Me.m_FormCategoryTypeId
            End Get
            Set(value As Integer)
                Me.m_FormCategoryTypeId = value
            End Set
        End Property

        <DataMember(Name:="MultiYearFormTypeId")>
        Private m_MultiYearFormTypeId As Integer

        Public Property MultiYearFormTypeId() As Integer
            Get
                Return Me.m_MultiYearFormTypeId
            End Get
            Set(value As Integer)
                Me.m_MultiYearFormTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Read from printlocation_insured_home; the agency flag below comes from
        ''' printlocation_insured_agency.
        ''' </summary>
        <DataMember(Name:="PrintLocationInsuredHome")>
        Private m_PrintLocationInsuredHome As Boolean

        Public Property PrintLocationInsuredHome() As Boolean
            Get
                Return Me.m_PrintLocationInsuredHome
            End Get
            Set(value As Boolean)
                Me.m_PrintLocationInsuredHome = value
            End Set
        End Property

        <DataMember(Name:="PrintLocationInsuredAgency")>
        Private m_PrintLocationInsuredAgency As Boolean

        Public Property PrintLocationInsuredAgency() As Boolean
            Get
                Return Me.m_PrintLocationInsuredAgency
            End Get
            Set(value As Boolean)
                Me.m_PrintLocationInsuredAgency = value
            End Set
        End Property

        <DataMember(Name:="IsClaimForm")>
        Private m_IsClaimForm As Boolean

        Public Property IsClaimForm() As Boolean
            Get
                Return Me.m_IsClaimForm
            End Get
            Set(value As Boolean)
                Me.m_IsClaimForm = value
            End Set
        End Property

        <DataMember(Name:="CanEmail")>
        Private m_CanEmail As Boolean

        Public Property CanEmail() As Boolean
            Get
                Return Me.m_CanEmail
            End Get
            Set(value As Boolean)
                Me.m_CanEmail = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name is lowercase fixed. Data-contract names are case-sensitive, so clients
        ''' must use exactly that spelling.
        ''' </summary>
        <DataMember(Name:="fixed")>
        Private m_Fixed As Boolean

        Public Property Fixed() As Boolean
            Get
                Return Me.m_Fixed
            End Get
            Set(value As Boolean)
                Me.m_Fixed = value
            End Set
        End Property

        <DataMember(Name:="PrintThirdPartyCopy")>
        Private m_PrintThirdPartyCopy As Boolean

        Public Property PrintThirdPartyCopy() As Boolean
            Get
                Return Me.m_PrintThirdPartyCopy
            End Get
            Set(value As Boolean)
                Me.m_PrintThirdPartyCopy = value
            End Set
        End Property

        <DataMember(Name:="ReprintPolicyPackageForm")>
        Private m_ReprintPolicyPackageForm As Boolean

        Public Property ReprintPolicyPackageForm() As Boolean
            Get
                Return Me.m_ReprintPolicyPackageForm
            End Get
            Set(value As Boolean)
                Me.m_ReprintPolicyPackageForm = value
            End Set
        End Property

        <DataMember(Name:="BaseFormCategoryTypeId")>
        Private m_BaseFormCategoryTypeId As Integer

        Public Property BaseFormCategoryTypeId() As Integer
            Get
                Return Me.m_BaseFormCategoryTypeId
            End Get
            Set(value As Integer)
                Me.m_BaseFormCategoryTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as the ClaimFormLevel enum rather than Integer, which is why the loader fills it
        ''' with DirectCast.
        ''' </summary>
        <DataMember(Name:="ClaimFormLevelId")>
        Private m_ClaimFormLevelId As Diamond.Common.Enums.Claims.ClaimFormLevel

        Public Property ClaimFormLevelId() As Diamond.Common.Enums.Claims.ClaimFormLevel
            Get
                Return Me.m_ClaimFormLevelId
            End Get
            Set(value As Diamond.Common.Enums.Claims.ClaimFormLevel)
                Me.m_ClaimFormLevelId = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name IsCreateInvoice differs from both the property and its source column
        ''' is_create_bill, so serialized data shows only IsCreateInvoice.
        ''' </summary>
        <DataMember(Name:="IsCreateInvoice")>
        Private m_IsCreateBill As Boolean

        Public Property IsCreateBill() As Boolean
            Get
                Return Me.m_IsCreateBill
            End Get
            Set(value As Boolean)
                Me.m_IsCreateBill = value
            End Set
        End Property

        ''' <summary>
        ''' Read from print_additionalpolicyholder_copy.
        ''' </summary>
        <DataMember(Name:="PrintAdditionalPolicyholderCopy")>
        Private m_PrintAdditionalPolicyholderCopy As Boolean

        Public Property PrintAdditionalPolicyholderCopy() As Boolean
            Get
                Return Me.m_PrintAdditionalPolicyholderCopy
            End Get
            Set(ByVal value As Boolean)
                Me.m_PrintAdditionalPolicyholderCopy = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as a Byte, so order values are limited to 0 through 255.
        ''' </summary>
        <DataMember(Name:="FormOrder")>
        Private m_FormOrder As Byte

        Public Property FormOrder() As Byte
            Get
                Return Me.m_FormOrder
            End Get
            Set(ByVal value As Byte)
                Me.m_FormOrder = value
            End Set
        End Property

        ''' <summary>
        ''' As an auto-property, the DataMember sits on the property with no Name. The wire name is
        ''' therefore the property name, and renaming the property changes the contract.
        ''' </summary>
        <DataMember()>
        Public Property RequireEsignAgentSignerSelection As Boolean

        ''' <summary>
        ''' Also an auto-property data member. It is assigned only when the source row has
        ''' include_with_xactware_import_assignment.
        ''' </summary>
        <DataMember()>
        Public Property IncludeWithXactwareImportAssignment As Boolean

        ''' <summary>
        ''' Read from is_eligible_for_notification. NotificationMessage below is read with ToString,
        ''' so a null column gives empty text.
        ''' </summary>
        <DataMember(Name:="IsEligibleForNotification")>
        Private m_IsEligibleForNotification As Boolean

        Public Property IsEligibleForNotification() As Boolean
            Get
                Return Me.m_IsEligibleForNotification
            End Get
            Set(ByVal value As Boolean)
                Me.m_IsEligibleForNotification = value
            End Set
        End Property

        <DataMember(Name:="NotificationMessage")>
        Private m_NotificationMessage As String

        Public Property NotificationMessage() As String
            Get
                Return Me.m_NotificationMessage
            End Get
            Set(ByVal value As String)
                Me.m_NotificationMessage = value
            End Set
        End Property

        ''' <summary>
        ''' Read from edocstype_id through Convert.ToInt32.
        ''' </summary>
        <DataMember(Name:="EdocsTypeId")>
        Private m_EdocsTypeId As Integer

        Public Property EdocsTypeId() As Integer
            Get
                Return Me.m_EdocsTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_EdocsTypeId = value
            End Set
        End Property

    End Class
End Namespace
