' Holds one residential-business detail row of a policy image, with its table key of policy,
' image, location and unit number, its rating flags, counts, limit and premium breakdown, and its
' linked address, additional interests and coverages. Every property setter goes through the
' inherited SetFieldValue with the field, the new value and a name string, passing True for
' column-backed values and False for the three linked members. The IdValue, Address and collection
' getters create an empty instance on first read, so those getters do not hand back Nothing.
' Children exposes the three linked members by name, with getter and setter delegates, on top of
' the base class registry, and builds that registry once. The serialization callbacks turn blank
' strings into Nothing before writing, then set them back to String.Empty after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces


Namespace Objects.Policy
    ''' <summary>
    ''' Policy ResidentialBusiness object.
    ''' </summary>
    <Serializable()>
    <KnownType(GetType(Coverage))>
    <KnownType(GetType(AdditionalInterest))>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ResidentialBusiness", "", New String() {"policy_id", "policyimage_num", "location_num", "residentialbusiness_num"})>
    Partial Public Class ResidentialBusiness
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum, IPDetObjWithPackageUnitNum
        ''' <summary>
        ''' location_num is part of this table's key and is also listed as an extra column in all
        ''' three link tables below, so it must be set before the row and its links are written.
        ''' </summary>
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As Integer
        ''' <summary>
        ''' Key column residentialbusiness_num, exposed through UnitNum; all three link tables join
        ''' back to this row on this column rather than on location_num.
        ''' </summary>
        <DataField("residentialbusiness_num")>
        <DataMember(Name:="ResidentialBusinessNumber", EmitDefaultValue:=False)>
        Protected m_ResidentialBusinessNumber As IdValue
        ''' <summary>
        ''' Display number kept apart from the key number, so renumbering for display does not
        ''' change the key that the link tables join on.
        ''' </summary>
        <DataField("residentialbusiness_display_num")>
        <DataMember(Name:="ResidentialBusinessDisplayNumber", EmitDefaultValue:=False)>
        Protected m_ResidentialBusinessDisplayNumber As Integer
        ''' <summary>
        ''' packagepart_num is not in the key, but each link table carries it as an extra column.
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer
        ''' <summary>
        ''' Second IdValue, filled in lazily by its getter just like the unit number.
        ''' </summary>
        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue
        ''' <summary>
        ''' Plain integer column; unlike the numbers above it is not in the DataTable key array.
        ''' </summary>
        <DataField("residentialbusiness_id")>
        <DataMember(Name:="ResidentialBusinessId", EmitDefaultValue:=False)>
        Protected m_ResidentialBusinessId As Integer
        <DataField("businesstype_id")>
        <DataMember(Name:="BusinessTypeId", EmitDefaultValue:=False)>
        Protected m_BusinessTypeId As Integer
        ''' <summary>
        ''' With EmitDefaultValue:=False on every member, a False flag, a zero count or amount, and
        ''' a Nothing reference are all left out of the data contract, and a missing member reads
        ''' back as that same default.
        ''' </summary>
        <DataField("playground_equipment")>
        <DataMember(Name:="PlaygroundEquipment", EmitDefaultValue:=False)>
        Protected m_PlaygroundEquipment As Boolean
        <DataField("daycare_questionnaire")>
        <DataMember(Name:="DaycareQuestionnaire", EmitDefaultValue:=False)>
        Protected m_DaycareQuestionnaire As Boolean
        <DataField("exclude_product_liability")>
        <DataMember(Name:="ExcludeProductLiability", EmitDefaultValue:=False)>
        Protected m_ExcludeProductLiability As Boolean
        <DataField("electrolysis")>
        <DataMember(Name:="Electrolysis", EmitDefaultValue:=False)>
        Protected m_Electrolysis As Boolean
        <DataField("cosmetology")>
        <DataMember(Name:="Cosmetology", EmitDefaultValue:=False)>
        Protected m_Cosmetology As Boolean
        <DataField("barbering")>
        <DataMember(Name:="Barbering", EmitDefaultValue:=False)>
        Protected m_Barberingy As Boolean
        ''' <summary>
        ''' Whole-number counts; no range is enforced here, so the setter accepts zero or negative
        ''' values as given.
        ''' </summary>
        <DataField("number_of_children")>
        <DataMember(Name:="NumberOfChildren", EmitDefaultValue:=False)>
        Protected m_NumberOfChildren As Integer
        <DataField("number_of_barbers")>
        <DataMember(Name:="NumberOfBarbers", EmitDefaultValue:=False)>
        Protected m_NumberOfBarbers As Integer
        <DataField("businesspropertylimit_id")>
        <DataMember(Name:="BusinessPropertyLimitId", EmitDefaultValue:=False)>
        Protected m_BusinessPropertyLimitId As Integer
        ''' <summary>
        ''' Has no initializer, so it is Nothing on a new object until it is assigned or passes
        ''' through one of the serialization callbacks, which set it to String.Empty.
        ''' </summary>
        <DataField("other_structures")>
        <DataMember(Name:="OtherStructures", EmitDefaultValue:=False)>
        Protected m_OtherStructures As String
        ''' <summary>
        ''' Decimal limit stored directly as a column; its relation to BusinessPropertyLimitId is
        ''' not enforced in this class.
        ''' </summary>
        <DataField("limit")>
        <DataMember(Name:="Limit", EmitDefaultValue:=False)>
        Protected m_Limit As Decimal
        <DataField("extra_expense")>
        <DataMember(Name:="ExtraExpense", EmitDefaultValue:=False)>
        Protected m_ExtraExpense As Boolean
        ''' <summary>
        ''' Premium, annual premium and guaranteed-rate-period premium are three independent
        ''' columns; setting one does not change the others.
        ''' </summary>
        <DataField("premium")>
        <DataMember(Name:="Premium", EmitDefaultValue:=False)>
        Protected m_Premium As Decimal
        <DataField("premium_annual")>
        <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)>
        Protected m_PremiumAnnual As Decimal
        <DataField("premium_guaranteed_rate_period")>
        <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
        Protected m_PremiumGuaranteedRatePeriod As Decimal
        ''' <summary>
        ''' Text column that is included in the blank-to-Nothing handling of the serialization
        ''' callbacks.
        ''' </summary>
        <DataField("calc")>
        <DataMember(Name:="Calc", EmitDefaultValue:=False)>
        Protected m_Calc As String
        ''' <summary>
        ''' Each component premium is its own column with its own property; Premium is kept
        ''' separately and none of these setters touches it.
        ''' </summary>
        <DataField("business_prop_premium")>
        <DataMember(Name:="BusinessPropertyPremium", EmitDefaultValue:=False)>
        Protected m_BusinessPropertyPremium As Decimal
        <DataField("other_structures_premium")>
        <DataMember(Name:="OtherStructuresPremium", EmitDefaultValue:=False)>
        Protected m_OtherStructuresPremium As Decimal
        <DataField("accounts_receivable_premium")>
        <DataMember(Name:="AccountsReceivablePremium", EmitDefaultValue:=False)>
        Protected m_AccountsReceivablePremium As Decimal
        <DataField("extra_expense_premium")>
        <DataMember(Name:="ExtraExpensePremium", EmitDefaultValue:=False)>
        Protected m_ExtraExpensePremium As Decimal
        <DataField("playground_premium")>
        <DataMember(Name:="PlaygroundPremium", EmitDefaultValue:=False)>
        Protected m_PlaygroundPremium As Decimal
        <DataField("business_type_premium")>
        <DataMember(Name:="BusinessTypePremium", EmitDefaultValue:=False)>
        Protected m_BusinessTypePremium As Decimal
        <DataField("exclude_product_premium")>
        <DataMember(Name:="ExcludeProductPremium", EmitDefaultValue:=False)>
        Protected m_ExcludeProductPremium As Decimal
        <DataField("non_owned_premium")>
        <DataMember(Name:="NonOwnedPremium", EmitDefaultValue:=False)>
        Protected m_NonOwnedPremium As Decimal
        <DataField("cosmetology_or_barbering_premium")>
        <DataMember(Name:="CosmetologyOrBarberingPremium", EmitDefaultValue:=False)>
        Protected m_CosmetologyOrBarberingPremium As Decimal
        <DataField("description_of_business")>
        <DataMember(Name:="DescriptionOfBusiness", EmitDefaultValue:=False)>
        Protected m_DescriptionOfBusiness As String
        <DataField("accounts_receivable")>
        <DataMember(Name:="AccountsReceivable", EmitDefaultValue:=False)>
        Protected m_AccountsReceivable As Boolean
        <DataField("non_owned_autos")>
        <DataMember(Name:="NonOwnedAutos", EmitDefaultValue:=False)>
        Protected m_NonOwnedAutos As Boolean
        ''' <summary>
        ''' Consent-to-rate type, premium and explanation form one group; only the explanation
        ''' string takes part in the serialization callbacks.
        ''' </summary>
        <DataField("consenttoratetype_id")>
        <DataMember(Name:="ConsentToRateTypeId", EmitDefaultValue:=False)>
        Protected m_ConsentToRateTypeId As Integer
        <DataField("consenttorate_premium")>
        <DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)>
        Protected m_ConsentToRatePremium As Decimal
        ''' <summary>
        ''' Starts as String.Empty, so a new object returns a non-null explanation before any load.
        ''' </summary>
        <DataField("consenttorate_explanation")>
        <DataMember(Name:="ConsentToRateExplanation", EmitDefaultValue:=False)>
        Protected m_ConsentToRateExplanation As String = String.Empty
        <DataField("individual_risk_filing_premium")>
        <DataMember(Name:="IndividualRiskFilingPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingPremium As Decimal
        ''' <summary>
        ''' Same String.Empty start as the consent-to-rate explanation above.
        ''' </summary>
        <DataField("individual_risk_filing_explanation")>
        <DataMember(Name:="IndividualRiskFilingExplanation", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingExplanation As String = String.Empty
        ' Endorsement table columns
        <DataField("premium_normal")>
        <DataMember(Name:="PremiumNormal", EmitDefaultValue:=False)>
        Protected m_PremiumNormal As Decimal
        ''' <summary>
        ''' The short column ctr_cov_involved maps to a longer member and property name, so column
        ''' names and contract names differ for this field and the next one.
        ''' </summary>
        <DataField("ctr_cov_involved")>
        <DataMember(Name:="ConsentToRateCoverageInvolved", EmitDefaultValue:=False)>
        Protected m_ConsentToRateCoverageInvolved As String = String.Empty
        <DataField("ctr_cov_eliminated")>
        <DataMember(Name:="ConsentToRateCoverageEliminated", EmitDefaultValue:=False)>
        Protected m_ConsentToRateCoverageEliminated As String = String.Empty
        ''' <summary>
        ''' Prorated amount stored as a plain decimal column.
        ''' </summary>
        <DataField("irf_prorata")>
        <DataMember(Name:="IRFProrata", EmitDefaultValue:=False)>
        Protected m_IRFProrata As Decimal
        ''' <summary>
        ''' Has a DataMember but no DataField: the address is not a column of this row but is stored
        ''' through the link table declared on the Address property.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Protected m_Address As Address


#Region "Public Properties"

        ''' <summary>
        ''' Setting LocationNum does not update the location_num extra column that is stored with
        ''' linked rows; that value is written when the links themselves are saved.
        ''' </summary>
        Public Property LocationNum As Integer
            Get
                Return m_LocationNum
            End Get
            Set(value As Integer)
                ' No setter here assigns its backing field directly; each one passes the field,
                ' the value and the name string to SetFieldValue.
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements the generic unit number interface but is backed by
        ''' m_ResidentialBusinessNumber and reports changes under "ResidentialBusinessNumber", the
        ''' same name ParentUnitNumPropertyName returns.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Reading the property can allocate: if the field is Nothing, a new IdValue is
                ' stored in it and then returned.
                If m_ResidentialBusinessNumber Is Nothing Then m_ResidentialBusinessNumber = New IdValue
                Return m_ResidentialBusinessNumber
            End Get
            Set(value As IdValue)
                ' The setter may store Nothing; the next read replaces it with a fresh IdValue, so
                ' callers still see a non-null value.
                SetFieldValue(m_ResidentialBusinessNumber, value, "ResidentialBusinessNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Maps the interface's DisplayNum to the display number field and reports changes under
        ''' that field's own name, not "DisplayNum".
        ''' </summary>
        Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_ResidentialBusinessDisplayNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_ResidentialBusinessDisplayNumber, value, "ResidentialBusinessDisplayNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Part of the package-unit interface together with PackageUnitNum below.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy creation as UnitNum: a Nothing field is replaced by a new IdValue on
                ' read.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Not part of the key; changing it does not affect how the link tables find this row.
        ''' </summary>
        Public Property ResidentialBusinessId As Integer
            Get
                Return m_ResidentialBusinessId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ResidentialBusinessId, value, "ResidentialBusinessId", True)
            End Set
        End Property

        Public Property BusinessTypeId As Integer
            Get
                Return m_BusinessTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BusinessTypeId, value, "BusinessTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Each boolean property below stores its value through SetFieldValue with True, like the
        ''' other column-backed properties.
        ''' </summary>
        Public Property PlaygroundEquipment As Boolean
            Get
                Return m_PlaygroundEquipment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PlaygroundEquipment, value, "PlaygroundEquipment", True)
            End Set
        End Property

        Public Property DaycareQuestionnaire As Boolean
            Get
                Return m_DaycareQuestionnaire
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DaycareQuestionnaire, value, "DaycareQuestionnaire", True)
            End Set
        End Property

        Public Property ExcludeProductLiability As Boolean
            Get
                Return m_ExcludeProductLiability
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeProductLiability, value, "ExcludeProductLiability", True)
            End Set
        End Property

        Public Property Electrolysis As Boolean
            Get
                Return m_Electrolysis
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Electrolysis, value, "Electrolysis", True)
            End Set
        End Property

        Public Property Cosmetology As Boolean
            Get
                Return m_Cosmetology
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Cosmetology, value, "Cosmetology", True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by m_Barberingy; the change is reported under "Barbering", which matches the
        ''' DataMember name rather than the field name.
        ''' </summary>
        Public Property Barbering As Boolean
            Get
                Return m_Barberingy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Barberingy, value, "Barbering", True)
            End Set
        End Property

        ''' <summary>
        ''' Count of children, stored as given with no range check.
        ''' </summary>
        Public Property NumberOfChildren As Integer
            Get
                Return m_NumberOfChildren
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfChildren, value, "NumberOfChildren", True)
            End Set
        End Property

        Public Property NumberOfBarbers As Integer
            Get
                Return m_NumberOfBarbers
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfBarbers, value, "NumberOfBarbers", True)
            End Set
        End Property

        Public Property BusinessPropertyLimitId As Integer
            Get
                Return m_BusinessPropertyLimitId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BusinessPropertyLimitId, value, "BusinessPropertyLimitId", True)
            End Set
        End Property

        ''' <summary>
        ''' Can return Nothing on a new object, because m_OtherStructures has no initializer;
        ''' callers that need a string should allow for that.
        ''' </summary>
        Public Property OtherStructures As String
            Get
                Return m_OtherStructures
            End Get
            Set(value As String)
                SetFieldValue(m_OtherStructures, value, "OtherStructures", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as given; no relation to BusinessPropertyLimitId is checked here.
        ''' </summary>
        Public Property Limit As Decimal
            Get
                Return m_Limit
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Limit, value, "Limit", True)
            End Set
        End Property

        Public Property ExtraExpense As Boolean
            Get
                Return m_ExtraExpense
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExtraExpense, value, "ExtraExpense", True)
            End Set
        End Property

        ''' <summary>
        ''' Assigning Premium does not recompute or check it against the component premium
        ''' properties.
        ''' </summary>
        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Premium, value, "Premium", True)
            End Set
        End Property

        Public Property PremiumAnnual As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumAnnual, value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        ''' <summary>
        ''' Can return Nothing on a new object, like OtherStructures, until a callback or setter
        ''' fills it.
        ''' </summary>
        Public Property Calc As String
            Get
                Return m_Calc
            End Get
            Set(value As String)
                SetFieldValue(m_Calc, value, "Calc", True)
            End Set
        End Property

        Public Property BusinessPropertyPremium As Decimal
            Get
                Return m_BusinessPropertyPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_BusinessPropertyPremium, value, "BusinessPropertyPremium", True)
            End Set
        End Property

        Public Property OtherStructuresPremium As Decimal
            Get
                Return m_OtherStructuresPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_OtherStructuresPremium, value, "OtherStructuresPremium", True)
            End Set
        End Property

        Public Property AccountsReceivablePremium As Decimal
            Get
                Return m_AccountsReceivablePremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AccountsReceivablePremium, value, "AccountsReceivablePremium", True)
            End Set
        End Property

        Public Property ExtraExpensePremium As Decimal
            Get
                Return m_ExtraExpensePremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ExtraExpensePremium, value, "ExtraExpensePremium", True)
            End Set
        End Property

        Public Property PlaygroundPremium As Decimal
            Get
                Return m_PlaygroundPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PlaygroundPremium, value, "PlaygroundPremium", True)
            End Set
        End Property

        Public Property BusinessTypePremium As Decimal
            Get
                Return m_BusinessTypePremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_BusinessTypePremium, value, "BusinessTypePremium", True)
            End Set
        End Property

        Public Property ExcludeProductPremium As Decimal
            Get
                Return m_ExcludeProductPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ExcludeProductPremium, value, "ExcludeProductPremium", True)
            End Set
        End Property

        Public Property NonOwnedPremium As Decimal
            Get
                Return m_NonOwnedPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_NonOwnedPremium, value, "NonOwnedPremium", True)
            End Set
        End Property

        Public Property CosmetologyOrBarberingPremium As Decimal
            Get
                Return m_CosmetologyOrBarberingPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CosmetologyOrBarberingPremium, value, "CosmetologyOrBarberingPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Can also return Nothing before the first serialization callback or assignment.
        ''' </summary>
        Public Property DescriptionOfBusiness As String
            Get
                Return m_DescriptionOfBusiness
            End Get
            Set(value As String)
                SetFieldValue(m_DescriptionOfBusiness, value, "DescriptionOfBusiness", True)
            End Set
        End Property

        Public Property AccountsReceivable As Boolean
            Get
                Return m_AccountsReceivable
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AccountsReceivable, value, "AccountsReceivable", True)
            End Set
        End Property

        Public Property NonOwnedAutos As Boolean
            Get
                Return m_NonOwnedAutos
            End Get
            Set(value As Boolean)
                SetFieldValue(m_NonOwnedAutos, value, "NonOwnedAutos", True)
            End Set
        End Property

        Public Property ConsentToRateTypeId As Integer
            Get
                Return m_ConsentToRateTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ConsentToRateTypeId, value, "ConsentToRateTypeId", True)
            End Set
        End Property

        Public Property ConsentToRatePremium As Decimal
            Get
                Return m_ConsentToRatePremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ConsentToRatePremium, value, "ConsentToRatePremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns String.Empty on a new object because of the field initializer, and again after
        ''' any serialization round trip.
        ''' </summary>
        Public Property ConsentToRateExplanation As String
            Get
                Return m_ConsentToRateExplanation
            End Get
            Set(value As String)
                SetFieldValue(m_ConsentToRateExplanation, value, "ConsentToRateExplanation", True)
            End Set
        End Property

        Public Property IndividualRiskFilingPremium As Decimal
            Get
                Return m_IndividualRiskFilingPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_IndividualRiskFilingPremium, value, "IndividualRiskFilingPremium", True)
            End Set
        End Property

        Public Property IndividualRiskFilingExplanation As String
            Get
                Return m_IndividualRiskFilingExplanation
            End Get
            Set(value As String)
                SetFieldValue(m_IndividualRiskFilingExplanation, value, "IndividualRiskFilingExplanation", True)
            End Set
        End Property

        'Endorsement table columns
        Public Property PremiumNormal As Decimal
            Get
                Return m_PremiumNormal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumNormal, value, "PremiumNormal", True)
            End Set
        End Property

        ''' <summary>
        ''' Uses the long contract name; the stored column is ctr_cov_involved.
        ''' </summary>
        Public Property ConsentToRateCoverageInvolved As String
            Get
                Return m_ConsentToRateCoverageInvolved
            End Get
            Set(value As String)
                SetFieldValue(m_ConsentToRateCoverageInvolved, value, "ConsentToRateCoverageInvolved", True)
            End Set
        End Property

        ''' <summary>
        ''' Uses the long contract name; the stored column is ctr_cov_eliminated.
        ''' </summary>
        Public Property ConsentToRateCoverageEliminated As String
            Get
                Return m_ConsentToRateCoverageEliminated
            End Get
            Set(value As String)
                SetFieldValue(m_ConsentToRateCoverageEliminated, value, "ConsentToRateCoverageEliminated", True)
            End Set
        End Property

        ''' <summary>
        ''' Plain decimal column with no derived value.
        ''' </summary>
        Public Property IRFProrata As Decimal
            Get
                Return m_IRFProrata
            End Get
            Set(value As Decimal)
                SetFieldValue(m_IRFProrata, value, "IRFProrata", True)
            End Set
        End Property

        ''' <summary>
        ''' The address row is linked through a table keyed on policy, image, unit number and
        ''' address_id; location_num and packagepart_num travel only as extra columns there.
        ''' </summary>
        <LinkTable("ResidentialBusinessAddressLink", New String() {"policy_id", "policyimage_num", "residentialbusiness_num", "address_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "location_num", "last_modified_date"})>
        Public Property Address As Address
            Get
                ' First read creates a placeholder Address so that callers and the Children
                ' registry never get Nothing here.
                If m_Address Is Nothing Then
                    m_Address = New Address
                    ' Resets the change state of the placeholder at once, so creating it on read
                    ' does not leave it in a changed state; the collection getters below do no
                    ' such reset.
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(value As Address)
                ' Linked members pass False to SetFieldValue, unlike the column-backed properties,
                ' which pass True.
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property

        ''' <summary>
        ''' Additional interests are linked through a table keyed on this row's unit number plus
        ''' additionalinterest_num.
        ''' </summary>
        <LinkTable("ResidentialBusinessAdditionalInterestLink", New String() {"policy_id", "policyimage_num", "residentialbusiness_num", "additionalinterest_num"}, New String() {"location_num", "detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Property AdditionalInterests As InsCollection(Of AdditionalInterest)
            Get
                ' Lazily creates an empty collection on first read, so callers can add items
                ' without a null check.
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
                Return m_AdditionalInterests
            End Get
            Set(value As InsCollection(Of AdditionalInterest))
                SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property

        ''' <summary>
        ''' Coverages link through a table keyed on unit number plus coverage_num, and the link also
        ''' carries coveragecode_id as an extra column.
        ''' </summary>
        <LinkTable("ResidentialBusinessCoverageLink", New String() {"policy_id", "policyimage_num", "residentialbusiness_num", "coverage_num"}, New String() {"location_num", "coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Coverages As InsCollection(Of Coverage)
            Get
                ' Same lazy creation as AdditionalInterests; no change reset is done on the new
                ' collection.
                If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)
                Return m_Coverages
            End Get
            Set(value As InsCollection(Of Coverage))
                SetFieldValue(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        ''' A cache only: it is excluded from serialization and has no DataMember, so after
        ''' deserialization it is Nothing and Children rebuilds it on first access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ResidentialBusiness)
        ''' <summary>
        ''' Backing fields for the two collections; their contract names match the property names
        ''' and the names passed to SetFieldValue.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)

        ''' <summary>
        ''' Builds the registry on the first call and returns the same instance on later calls, so
        ''' entries are added only once per object.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Wraps MyBase.Children, so whatever the base class registers stays visible
                    ' alongside the three entries added here.
                    m_Children = New Children(Of ResidentialBusiness)(MyBase.Children)
                    ' The getter delegates go through the properties, so reading a child via the
                    ' registry triggers the same lazy creation as reading it directly.
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Property-side name of the unit number, matching the DataMember name and the name UnitNum
        ''' passes to SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "ResidentialBusinessNumber"
        End Function

        ''' <summary>
        ''' Column-side name of the unit number: the last key column of this table and the join
        ''' column in all three link tables.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "residentialbusiness_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#End Region

        ''' <summary>
        ''' Nothing is set up here; defaults come from field initializers and lazy getters, and a
        ''' deserializer does not run this constructor.
        ''' </summary>
        Public Sub New()
            ' nothing to do
        End Sub

#Region "Serialization"

        ''' <summary>
        ''' Turns blank or whitespace-only strings into Nothing so EmitDefaultValue:=False leaves
        ''' them out; for example m_Calc = "  " becomes Nothing and is not written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_OtherStructures) Then m_OtherStructures = Nothing
            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
            If String.IsNullOrWhiteSpace(m_DescriptionOfBusiness) Then m_DescriptionOfBusiness = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateExplanation) Then m_ConsentToRateExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingExplanation) Then m_IndividualRiskFilingExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageInvolved) Then m_ConsentToRateCoverageInvolved = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageEliminated) Then m_ConsentToRateCoverageEliminated = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back into all seven strings after writing, so the live object does not
        ''' keep the Nothing values set just before; m_Calc that was "  " ends up as "", and a field
        ''' that was Nothing before serializing also ends up as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_OtherStructures Is Nothing Then m_OtherStructures = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty
            If m_DescriptionOfBusiness Is Nothing Then m_DescriptionOfBusiness = String.Empty
            If m_ConsentToRateExplanation Is Nothing Then m_ConsentToRateExplanation = String.Empty
            If m_IndividualRiskFilingExplanation Is Nothing Then m_IndividualRiskFilingExplanation = String.Empty
            If m_ConsentToRateCoverageInvolved Is Nothing Then m_ConsentToRateCoverageInvolved = String.Empty
            If m_ConsentToRateCoverageEliminated Is Nothing Then m_ConsentToRateCoverageEliminated = String.Empty
        End Sub

        ''' <summary>
        ''' Members left out of the stream arrive as Nothing, and field initializers do not run
        ''' during deserialization, so each of the seven strings is set to String.Empty here; other
        ''' strings are not touched.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_OtherStructures Is Nothing Then m_OtherStructures = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty
            If m_DescriptionOfBusiness Is Nothing Then m_DescriptionOfBusiness = String.Empty
            If m_ConsentToRateExplanation Is Nothing Then m_ConsentToRateExplanation = String.Empty
            If m_IndividualRiskFilingExplanation Is Nothing Then m_IndividualRiskFilingExplanation = String.Empty
            If m_ConsentToRateCoverageInvolved Is Nothing Then m_ConsentToRateCoverageInvolved = String.Empty
            If m_ConsentToRateCoverageEliminated Is Nothing Then m_ConsentToRateCoverageEliminated = String.Empty
        End Sub

#End Region

    End Class

End Namespace
