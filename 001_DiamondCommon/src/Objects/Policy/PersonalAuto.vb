#Region " Namespaces "

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

#End Region

Namespace Objects.Policy

    ''' <summary>
    ''' Class to represent a physical policy.personalauto table record
    ''' </summary>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PersonalAuto", "", New String() {"policy_id", "policyimage_num", "personalauto_num"})>
    Public Class PersonalAuto
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum


#Region " Fields & Properties "

        ''' <summary>
        ''' Holds one row of the PersonalAuto table, keyed by policy_id, policyimage_num and
        ''' personalauto_num. Every field carries both a DataMember name for the data contract and a
        ''' DataField column name, and the two are set independently. Columns such as adandd or
        ''' ftp_without_paf do not follow the member names, so renaming a property or field changes
        ''' neither the column nor the wire name. This field is the personalauto_num part of the key
        ''' and the unit number exposed through IPDetObjWithUnitNum.
        ''' </summary>
        <DataMember(Name:="PersonalAutoNum", EmitDefaultValue:=False), DataField("personalauto_num")>
        Protected m_PersonalAutoNum As IdValue
        ''' <summary>
        ''' The name returned must stay equal to the DataMember name of m_PersonalAutoNum and to the
        ''' name UnitNum passes to SetFieldValue. All three are "PersonalAutoNum", even though the
        ''' property itself is called UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            ' A literal is needed here because no identifier in the class spells this name.
            ' NameOf(UnitNum) would give "UnitNum" and NameOf(m_PersonalAutoNum) would give
            ' "m_PersonalAutoNum", and neither matches the DataMember name that the setter and the
            ' field use.
            Return "PersonalAutoNum"
        End Function
        ''' <summary>
        ''' Must match the DataField column of m_PersonalAutoNum and the last key column named in
        ''' the DataTable attribute on the class.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            ' The data member is spelled PersonalAutoNum, but the column here is personalauto_num.
            ' Returning the member spelling would name a column that is not among the three key
            ' columns listed in the DataTable attribute after policy_id and policyimage_num.
            Return "personalauto_num"
        End Function
        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub
        ''' <summary>
        ''' The getter creates an IdValue when the field is Nothing, so reads always return an
        ''' object. This also holds on a new instance, and after a read where the member was missing
        ''' from the stream. Creating it writes the field directly, without going through
        ''' SetFieldValue.
        ''' </summary>
        Public Overridable Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Only Nothing triggers creation. An IdValue read from the stream or handed to the
                ' setter is returned as it stands. The Is Nothing test also shows that IdValue is
                ' a reference type, since Visual Basic rejects Is Nothing on a structure.
                If m_PersonalAutoNum Is Nothing Then
                    ' The new object is kept in the field, so a second read returns this same
                    ' instance and not another fresh one. Two reads on a new record therefore
                    ' share one IdValue.
                    m_PersonalAutoNum = New IdValue
                End If
                ' The caller gets the stored reference, so any change made through the returned
                ' object acts on this record's unit number without passing through the setter or
                ' SetFieldValue.
                Return m_PersonalAutoNum
            End Get
            Set(ByVal Value As IdValue)
                ' The name passed is the DataMember name "PersonalAutoNum", not the property name
                ' UnitNum.
                SetFieldValue(Of IdValue)(m_PersonalAutoNum, Value, "PersonalAutoNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Zero is the Integer default, so a PackagePartNum of 0 is left out of the stream. The
        ''' receiver still ends up with 0, because an unread Integer field stays 0.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False), DataField("packagepart_num")>
        Protected m_PackagePartNum As Integer
        ''' <summary>
        ''' Unlike UnitNum, this property is not Overridable. It implements
        ''' IPDetObjWithPackagePartNum.PackagePartNum, so code that holds the object only through
        ''' that interface reads and writes this same field.
        ''' </summary>
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                ' Returns the raw field: 0 on a new instance, and 0 after a read in which the
                ' member was absent from the stream.
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                ' Every setter in this class passes the field, the new value, the DataMember name
                ' and True. The name is written out by hand, so a renamed property keeps its old
                ' string until that string is edited as well.
                SetFieldValue(Of Integer)(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Integer, so only whole years fit. The property applies no bound of its own, so a
        ''' negative count reaches SetFieldValue unchanged.
        ''' </summary>
        <DataMember(Name:="LossFreeYears", EmitDefaultValue:=False), DataField("loss_free_years")>
        Protected m_LossFreeYears As Integer
        ''' <summary>
        ''' LossFreeYears, LossFreeDate and LossFreeDiscount are stored separately. Setting one
        ''' leaves the other two untouched, and nothing here works out the years from the date.
        ''' </summary>
        Public Property LossFreeYears As Integer
            Get
                ' Returns the field as stored, which is 0 until something sets it, because the
                ' field has no initializer.
                Return m_LossFreeYears
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_LossFreeYears, value, "LossFreeYears", True)
            End Set
        End Property

        ''' <summary>
        ''' Booleans follow the same rule: False is never written and an unread Boolean field is
        ''' False, so only True values travel.
        ''' </summary>
        <DataMember(Name:="GaragedAtHome", EmitDefaultValue:=False), DataField("garaged_at_home")>
        Protected m_GaragedAtHome As Boolean
        ''' <summary>
        ''' Maps to garaged_at_home. The getter adds no default of its own, so a new record reads
        ''' False until the setter is called with True.
        ''' </summary>
        Public Property GaragedAtHome As Boolean
            Get
                Return m_GaragedAtHome
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_GaragedAtHome, value, "GaragedAtHome", True)
            End Set
        End Property

        ''' <summary>
        ''' Member UninsuredStacked is stored in column um_stacked, and UnderInsuredStacked further
        ''' down in uim_stacked. The columns are abbreviated and the members are not, so a search by
        ''' column name will not find these properties.
        ''' </summary>
        <DataMember(Name:="UninsuredStacked", EmitDefaultValue:=False), DataField("um_stacked")>
        Protected m_UninsuredStacked As Boolean
        Public Property UninsuredStacked As Boolean
            Get
                Return m_UninsuredStacked
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_UninsuredStacked, value, "UninsuredStacked", True)
            End Set
        End Property

        ''' <summary>
        ''' MatureDriverDiscount is stored as given. The class keeps no age or birth date from which
        ''' it could be worked out.
        ''' </summary>
        <DataMember(Name:="MatureDriverDiscount", EmitDefaultValue:=False), DataField("mature_driver_discount")>
        Protected m_MatureDriverDiscount As Boolean
        Public Property MatureDriverDiscount As Boolean
            Get
                Return m_MatureDriverDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MatureDriverDiscount, value, "MatureDriverDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' FewerAutos, MultiCar and MultiCarDiscount are independent flags beside the count
        ''' TotalNumOfVehicles. Setting TotalNumOfVehicles to 1 does not clear MultiCar, and setting
        ''' MultiCar to True does not change the count.
        ''' </summary>
        <DataMember(Name:="FewerAutos", EmitDefaultValue:=False), DataField("fewer_autos")>
        Protected m_FewerAutos As Boolean
        Public Property FewerAutos As Boolean
            Get
                Return m_FewerAutos
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_FewerAutos, value, "FewerAutos", True)
            End Set
        End Property

        ''' <summary>
        ''' RenewalCredit is the flag, and RenewalCreditDate further down is a separate date in its
        ''' own column. A True flag with an empty date is accepted, and so is a set date with a
        ''' False flag.
        ''' </summary>
        <DataMember(Name:="RenewalCredit", EmitDefaultValue:=False), DataField("renewal_credit")>
        Protected m_RenewalCredit As Boolean
        Public Property RenewalCredit As Boolean
            Get
                Return m_RenewalCredit
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_RenewalCredit, value, "RenewalCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' TotalNumOfVehicles is an Integer, while TotalNumberOfVehiclesSystemGenerated further
        ''' down is an Int16. Copying between them narrows the range.
        ''' </summary>
        <DataMember(Name:="TotalNumOfVehicles", EmitDefaultValue:=False), DataField("total_num_of_vehicles")>
        Protected m_TotalNumOfVehicles As Integer
        ''' <summary>
        ''' A count of 3 is written as 3. A count of 0 is dropped from the stream, as is every
        ''' Integer default. The property never compares this count with
        ''' TotalNumberOfVehiclesSystemGenerated.
        ''' </summary>
        Public Property TotalNumOfVehicles As Integer
            Get
                Return m_TotalNumOfVehicles
            End Get
            Set(value As Integer)
                ' The setter does not touch MultiCar or MultiCarDiscount, so changing the count
                ' from 2 to 1 leaves both flags as they were.
                SetFieldValue(Of Integer)(m_TotalNumOfVehicles, value, "TotalNumOfVehicles", True)
            End Set
        End Property

        ''' <summary>
        ''' multi_car differs from the member name only in case and the underscore, which is how
        ''' most columns here are formed. The abbreviated columns are the exceptions a rename must
        ''' watch for.
        ''' </summary>
        <DataMember(Name:="MultiCar", EmitDefaultValue:=False), DataField("multi_car")>
        Protected m_MultiCar As Boolean
        Public Property MultiCar As Boolean
            Get
                Return m_MultiCar
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MultiCar, value, "MultiCar", True)
            End Set
        End Property

        ''' <summary>
        ''' UnderInsuredStacked and UninsuredStacked can both be True at once, or both False, since
        ''' neither setter reads the other field.
        ''' </summary>
        <DataMember(Name:="UnderInsuredStacked", EmitDefaultValue:=False), DataField("uim_stacked")>
        Protected m_UnderInsuredStacked As Boolean
        Public Property UnderInsuredStacked As Boolean
            Get
                Return m_UnderInsuredStacked
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_UnderInsuredStacked, value, "UnderInsuredStacked", True)
            End Set
        End Property

        ''' <summary>
        ''' NamedOperator is a single Boolean for the whole record and carries no count or list
        ''' alongside it.
        ''' </summary>
        <DataMember(Name:="NamedOperator", EmitDefaultValue:=False), DataField("named_operator")>
        Protected m_NamedOperator As Boolean
        Public Property NamedOperator As Boolean
            Get
                Return m_NamedOperator
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_NamedOperator, value, "NamedOperator", True)
            End Set
        End Property

        ''' <summary>
        ''' PipMedicalExpenseDeductibleOptionId and PipMedicalExpenseDeductibleId further down are
        ''' two separate Integer ids in two columns. Nothing here keeps them equal or checks one
        ''' against the other.
        ''' </summary>
        <DataMember(Name:="PipMedicalExpenseDeductibleOptionId", EmitDefaultValue:=False), DataField("pipmedicalexpensedeductibleoption_id")>
        Protected m_PipMedicalExpenseDeductibleOptionId As Integer
        Public Property PipMedicalExpenseDeductibleOptionId As Integer
            Get
                Return m_PipMedicalExpenseDeductibleOptionId
            End Get
            Set(value As Integer)
                ' An id of 0 is the Integer default, so it is not written, and the receiver cannot
                ' tell 0 apart from an id that was never set.
                SetFieldValue(Of Integer)(m_PipMedicalExpenseDeductibleOptionId, value, "PipMedicalExpenseDeductibleOptionId", True)
            End Set
        End Property

        <DataMember(Name:="AntiqueCollectibleAuto", EmitDefaultValue:=False), DataField("antique_collectible_auto")>
        Protected m_AntiqueCollectibleAuto As Boolean
        Public Property AntiqueCollectibleAuto As Boolean
            Get
                Return m_AntiqueCollectibleAuto
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AntiqueCollectibleAuto, value, "AntiqueCollectibleAuto", True)
            End Set
        End Property

        <DataMember(Name:="AccidentalDeath", EmitDefaultValue:=False), DataField("accidental_death")>
        Protected m_AccidentalDeath As Boolean
        Public Property AccidentalDeath As Boolean
            Get
                Return m_AccidentalDeath
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AccidentalDeath, value, "AccidentalDeath", True)
            End Set
        End Property

        ''' <summary>
        ''' GmNewPartner is stored as an Integer, not a Boolean, so any whole number is accepted,
        ''' for example 2 or -1. Only 0 is dropped from the stream.
        ''' </summary>
        <DataMember(Name:="GmNewPartner", EmitDefaultValue:=False), DataField("gm_new_partner")>
        Protected m_GmNewPartner As Integer
        Public Property GmNewPartner As Integer
            Get
                Return m_GmNewPartner
            End Get
            Set(value As Integer)
                ' The value goes to SetFieldValue as given, without being limited to 0 and 1
                ' first.
                SetFieldValue(Of Integer)(m_GmNewPartner, value, "GmNewPartner", True)
            End Set
        End Property

        <DataMember(Name:="ExtendedNonOwned", EmitDefaultValue:=False), DataField("extended_non_owned")>
        Protected m_ExtendedNonOwned As Boolean
        Public Property ExtendedNonOwned As Boolean
            Get
                Return m_ExtendedNonOwned
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ExtendedNonOwned, value, "ExtendedNonOwned", True)
            End Set
        End Property

        ''' <summary>
        ''' OrderMvr, OrderClue and OrderCredit are three independent flags. This class only stores
        ''' them, and nothing in it acts when one of them is True.
        ''' </summary>
        <DataMember(Name:="OrderMvr", EmitDefaultValue:=False), DataField("order_mvr")>
        Protected m_OrderMvr As Boolean
        Public Property OrderMvr As Boolean
            Get
                Return m_OrderMvr
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_OrderMvr, value, "OrderMvr", True)
            End Set
        End Property

        <DataMember(Name:="OrderClue", EmitDefaultValue:=False), DataField("order_clue")>
        Protected m_OrderClue As Boolean
        Public Property OrderClue As Boolean
            Get
                Return m_OrderClue
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_OrderClue, value, "OrderClue", True)
            End Set
        End Property

        <DataMember(Name:="OrderCredit", EmitDefaultValue:=False), DataField("order_credit")>
        Protected m_OrderCredit As Boolean
        Public Property OrderCredit As Boolean
            Get
                Return m_OrderCredit
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_OrderCredit, value, "OrderCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' SafeDriver is grouped with SafeDriverDiscount, SafeDriverSystemGenerated and
        ''' SafeDriverOverride, four separate Boolean columns. Setting SafeDriverOverride does not
        ''' copy SafeDriverSystemGenerated into SafeDriver, or the other way round.
        ''' </summary>
        <DataMember(Name:="SafeDriver", EmitDefaultValue:=False), DataField("safe_driver")>
        Protected m_SafeDriver As Boolean
        Public Property SafeDriver As Boolean
            Get
                Return m_SafeDriver
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SafeDriver, value, "SafeDriver", True)
            End Set
        End Property

        ''' <summary>
        ''' AutoHome and AutoHomeCredit are separate flags in auto_home and auto_home_credit. Each
        ''' setter writes only its own field.
        ''' </summary>
        <DataMember(Name:="AutoHome", EmitDefaultValue:=False), DataField("auto_home")>
        Protected m_AutoHome As Boolean
        Public Property AutoHome As Boolean
            Get
                Return m_AutoHome
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AutoHome, value, "AutoHome", True)
            End Set
        End Property

        <DataMember(Name:="SafeDriverDiscount", EmitDefaultValue:=False), DataField("safe_driver_discount")>
        Protected m_SafeDriverDiscount As Boolean
        Public Property SafeDriverDiscount As Boolean
            Get
                Return m_SafeDriverDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SafeDriverDiscount, value, "SafeDriverDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' MultiCarDiscount is stored apart from MultiCar, so the pair can hold any of the four
        ''' True and False combinations.
        ''' </summary>
        <DataMember(Name:="MultiCarDiscount", EmitDefaultValue:=False), DataField("multi_car_discount")>
        Protected m_MultiCarDiscount As Boolean
        Public Property MultiCarDiscount As Boolean
            Get
                Return m_MultiCarDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MultiCarDiscount, value, "MultiCarDiscount", True)
            End Set
        End Property

        <DataMember(Name:="EmptyNest", EmitDefaultValue:=False), DataField("empty_nest")>
        Protected m_EmptyNest As Boolean
        Public Property EmptyNest As Boolean
            Get
                Return m_EmptyNest
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_EmptyNest, value, "EmptyNest", True)
            End Set
        End Property

        ''' <summary>
        ''' Column prim_med_pay is abbreviated while the member name is written out. A rename on
        ''' either side has to be made in the DataField string or the DataMember Name by hand,
        ''' because neither follows the other.
        ''' </summary>
        <DataMember(Name:="PrimaryMedicalPayments", EmitDefaultValue:=False), DataField("prim_med_pay")>
        Protected m_PrimaryMedicalPayments As Boolean
        Public Property PrimaryMedicalPayments As Boolean
            Get
                Return m_PrimaryMedicalPayments
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PrimaryMedicalPayments, value, "PrimaryMedicalPayments", True)
            End Set
        End Property

        ''' <summary>
        ''' A value of 5 here together with 3 in PipMedicalExpenseDeductibleOptionId is accepted.
        ''' Each id is stored as given.
        ''' </summary>
        <DataMember(Name:="PipMedicalExpenseDeductibleId", EmitDefaultValue:=False), DataField("pipmedicalexpensedeductible_id")>
        Protected m_PipMedicalExpenseDeductibleId As Integer
        Public Property PipMedicalExpenseDeductibleId As Integer
            Get
                Return m_PipMedicalExpenseDeductibleId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PipMedicalExpenseDeductibleId, value, "PipMedicalExpenseDeductibleId", True)
            End Set
        End Property

        ''' <summary>
        ''' InsDateTime fields have no initializer, unlike the strings. The serialization callbacks
        ''' call IsEmpty, SetToNothing, IsNothing and SetToEmpty on them directly.
        ''' </summary>
        <DataMember(Name:="LossFreeDate", EmitDefaultValue:=False), DataField("loss_free_date")>
        Protected m_LossFreeDate As InsDateTime
        ''' <summary>
        ''' LossFreeDate is the first of the nine dates that all three serialization callbacks test.
        ''' A new InsDateTime field added to the class needs its own line in each of those lists to
        ''' get the same empty and Nothing handling.
        ''' </summary>
        Public Property LossFreeDate As InsDateTime
            Get
                Return m_LossFreeDate
            End Get
            Set(value As InsDateTime)
                ' The setter does not test IsEmpty or IsNothing. It passes the value straight to
                ' SetFieldValue, and the state switching is left to the callbacks.
                SetFieldValue(Of InsDateTime)(m_LossFreeDate, value, "LossFreeDate", True)
            End Set
        End Property

        ''' <summary>
        ''' AccidentalDeathAndDismemberment is text stored in column adandd. AccidentalDeath above
        ''' is a separate Boolean in accidental_death, and nothing in this class links the two.
        ''' </summary>
        <DataMember(Name:="AccidentalDeathAndDismemberment", EmitDefaultValue:=False), DataField("adandd")>
        Protected m_AccidentalDeathAndDismemberment As String = String.Empty
        ''' <summary>
        ''' If a caller stores Nothing through this setter and SetFieldValue keeps it, the getter
        ''' returns Nothing until the next serialization or read, when the callbacks turn it into
        ''' String.Empty.
        ''' </summary>
        Public Property AccidentalDeathAndDismemberment As String
            Get
                Return m_AccidentalDeathAndDismemberment
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AccidentalDeathAndDismemberment, value, "AccidentalDeathAndDismemberment", True)
            End Set
        End Property

        ''' <summary>
        ''' From here through InsuranceScoreCreditSuperiorRiskTypeId the fields are Private rather
        ''' than Protected. Subclasses must go through the properties to change them, while the
        ''' serializer still reads and writes them directly.
        ''' </summary>
        <DataMember(Name:="WarpId", EmitDefaultValue:=False), DataField("warp_id")>
        Private m_WarpId As String = String.Empty
        ''' <summary>
        ''' warp_id holds text even though its name ends in Id, while the numeric ids in this class
        ''' are Integer. A WarpId of "0" is non-empty text and is sent, unlike an Integer id of 0.
        ''' </summary>
        Public Property WarpId As String
            Get
                Return m_WarpId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_WarpId, value, "WarpId", True)
            End Set
        End Property

        ''' <summary>
        ''' Private, like its neighbours in this run, so a subclass that needs to change
        ''' LossFreeDiscount must call the property and cannot assign m_LossFreeDiscount.
        ''' </summary>
        <DataMember(Name:="LossFreeDiscount", EmitDefaultValue:=False), DataField("loss_free_discount")>
        Private m_LossFreeDiscount As Boolean
        Public Property LossFreeDiscount As Boolean
            Get
                Return m_LossFreeDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_LossFreeDiscount, value, "LossFreeDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' ReferralDiscountOption is a Boolean in referral_disc_option, and ReferralDiscount
        ''' further down is a Decimal amount in referral_disc. The two are not linked, so a True
        ''' option with a zero amount is stored as is.
        ''' </summary>
        <DataMember(Name:="ReferralDiscountOption", EmitDefaultValue:=False), DataField("referral_disc_option")>
        Private m_ReferralDiscountOption As Boolean
        Public Property ReferralDiscountOption As Boolean
            Get
                Return m_ReferralDiscountOption
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ReferralDiscountOption, value, "ReferralDiscountOption", True)
            End Set
        End Property

        ''' <summary>
        ''' EmployerName is free text beside the Integer EmployerBusinessTypeId and the Decimal
        ''' EmployerBusinessTypeDiscount. None of the three is derived from another.
        ''' </summary>
        <DataMember(Name:="EmployerName", EmitDefaultValue:=False), DataField("employer_name")>
        Private m_EmployerName As String = String.Empty
        Public Property EmployerName As String
            Get
                Return m_EmployerName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_EmployerName, value, "EmployerName", True)
            End Set
        End Property

        ''' <summary>
        ''' PreviousInsurerId is an Integer, CurrentInsuranceCarrier is text and PriorCarrierId is
        ''' another Integer. Setting one of them does not fill in the others.
        ''' </summary>
        <DataMember(Name:="PreviousInsurerId", EmitDefaultValue:=False), DataField("previousinsurer_id")>
        Private m_PreviousInsurerId As Integer
        Public Property PreviousInsurerId As Integer
            Get
                Return m_PreviousInsurerId
            End Get
            Set(value As Integer)
                ' Goes through SetFieldValue like the Protected fields. Being Private changes only
                ' who may assign the field directly, not how the setter works.
                SetFieldValue(Of Integer)(m_PreviousInsurerId, value, "PreviousInsurerId", True)
            End Set
        End Property

        <DataMember(Name:="CommercialProspect", EmitDefaultValue:=False), DataField("commercial_prospect")>
        Private m_CommercialProspect As Boolean
        Public Property CommercialProspect As Boolean
            Get
                Return m_CommercialProspect
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_CommercialProspect, value, "CommercialProspect", True)
            End Set
        End Property

        ''' <summary>
        ''' GoodDriverPolicy is a separate column from SafeDriver and SafeDriverDiscount, and no
        ''' setter here copies one into another.
        ''' </summary>
        <DataMember(Name:="GoodDriverPolicy", EmitDefaultValue:=False), DataField("good_driver_policy")>
        Private m_GoodDriverPolicy As Boolean
        Public Property GoodDriverPolicy As Boolean
            Get
                Return m_GoodDriverPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_GoodDriverPolicy, value, "GoodDriverPolicy", True)
            End Set
        End Property

        <DataMember(Name:="Persistency", EmitDefaultValue:=False), DataField("persistency")>
        Private m_Persistency As Boolean
        Public Property Persistency As Boolean
            Get
                Return m_Persistency
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Persistency, value, "Persistency", True)
            End Set
        End Property

        <DataMember(Name:="RoadsideMembership", EmitDefaultValue:=False), DataField("roadside_membership")>
        Private m_RoadsideMembership As Boolean
        Public Property RoadsideMembership As Boolean
            Get
                Return m_RoadsideMembership
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_RoadsideMembership, value, "RoadsideMembership", True)
            End Set
        End Property

        ''' <summary>
        ''' AnniversaryCredit, AnniversaryCreditAmount and AnniversaryCreditDate are three separate
        ''' fields. A True flag with an amount of 0 is allowed, and that zero amount will not appear
        ''' in the stream.
        ''' </summary>
        <DataMember(Name:="AnniversaryCredit", EmitDefaultValue:=False), DataField("anniversary_credit")>
        Private m_AnniversaryCredit As Boolean
        Public Property AnniversaryCredit As Boolean
            Get
                Return m_AnniversaryCredit
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AnniversaryCredit, value, "AnniversaryCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' A zero amount is the Decimal default, so it is omitted and comes back as 0. A zero
        ''' credit and one never set look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="AnniversaryCreditAmount", EmitDefaultValue:=False), DataField("anniversary_credit_amount")>
        Private m_AnniversaryCreditAmount As Decimal
        Public Property AnniversaryCreditAmount As Decimal
            Get
                Return m_AnniversaryCreditAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_AnniversaryCreditAmount, value, "AnniversaryCreditAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' AnniversaryCreditDate is one of the nine dates that the serialization callbacks switch
        ''' between empty and Nothing.
        ''' </summary>
        <DataMember(Name:="AnniversaryCreditDate", EmitDefaultValue:=False), DataField("anniversary_credit_date")>
        Private m_AnniversaryCreditDate As InsDateTime
        Public Property AnniversaryCreditDate As InsDateTime
            Get
                Return m_AnniversaryCreditDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_AnniversaryCreditDate, value, "AnniversaryCreditDate", True)
            End Set
        End Property

        ''' <summary>
        ''' NoFaultTypeId and NoFaultMotorcycleTypeId are independent ids. Nothing here requires one
        ''' to be set when the other is.
        ''' </summary>
        <DataMember(Name:="NoFaultTypeId", EmitDefaultValue:=False), DataField("nofaulttype_id")>
        Private m_NoFaultTypeId As Integer
        Public Property NoFaultTypeId As Integer
            Get
                Return m_NoFaultTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NoFaultTypeId, value, "NoFaultTypeId", True)
            End Set
        End Property

        <DataMember(Name:="NoFaultMotorcycleTypeId", EmitDefaultValue:=False), DataField("nofaultmotorcycletype_id")>
        Private m_NoFaultMotorcycleTypeId As Integer
        Public Property NoFaultMotorcycleTypeId As Integer
            Get
                Return m_NoFaultMotorcycleTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NoFaultMotorcycleTypeId, value, "NoFaultMotorcycleTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Being an Integer, this holds whole percentages only. Converting a Decimal with CInt
        ''' rounds ties to the even number, so 12.5 becomes 12 and 13.5 becomes 14.
        ''' </summary>
        <DataMember(Name:="MultiLineDiscountPercentage", EmitDefaultValue:=False), DataField("multiline_disc_percentage")>
        Private m_MultiLineDiscountPercentage As Integer
        ''' <summary>
        ''' The property takes whole numbers only. A setter call with 15 stores 15, and there is no
        ''' scale factor, so 15 is not read as 0.15 anywhere in this class.
        ''' </summary>
        Public Property MultiLineDiscountPercentage As Integer
            Get
                Return m_MultiLineDiscountPercentage
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_MultiLineDiscountPercentage, value, "MultiLineDiscountPercentage", True)
            End Set
        End Property

        <DataMember(Name:="PolicyUnderwriting", EmitDefaultValue:=False), DataField("policy_underwriting")>
        Private m_PolicyUnderwriting As Boolean
        Public Property PolicyUnderwriting As Boolean
            Get
                Return m_PolicyUnderwriting
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PolicyUnderwriting, value, "PolicyUnderwriting", True)
            End Set
        End Property

        ''' <summary>
        ''' The column insurancescorecredit_superiorrisktype_id joins two name parts with one
        ''' underscore, while the member runs them together. InsuranceScoreCreditId and
        ''' SuperiorRiskCredit are separate fields with their own columns.
        ''' </summary>
        <DataMember(Name:="InsuranceScoreCreditSuperiorRiskTypeId", EmitDefaultValue:=False), DataField("insurancescorecredit_superiorrisktype_id")>
        Private m_InsuranceScoreCreditSuperiorRiskTypeId As Integer
        Public Property InsuranceScoreCreditSuperiorRiskTypeId As Integer
            Get
                Return m_InsuranceScoreCreditSuperiorRiskTypeId
            End Get
            Set(value As Integer)
                ' This is the last Private field. A subclass that assigned
                ' m_InsuranceScoreCreditSuperiorRiskTypeId directly would not compile, so it must
                ' call this setter.
                SetFieldValue(Of Integer)(m_InsuranceScoreCreditSuperiorRiskTypeId, value, "InsuranceScoreCreditSuperiorRiskTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' From here on the fields are Protected again, so a subclass can assign m_PipTypeId
        ''' directly, which skips SetFieldValue entirely.
        ''' </summary>
        <DataMember(Name:="PipTypeId", EmitDefaultValue:=False), DataField("piptype_id")>
        Protected m_PipTypeId As Integer
        Public Property PipTypeId As Integer
            Get
                Return m_PipTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PipTypeId, value, "PipTypeId", True)
            End Set
        End Property

        <DataMember(Name:="PolicyExceptionTypeId", EmitDefaultValue:=False), DataField("policyexceptiontype_id")>
        Protected m_PolicyExceptionTypeId As Integer
        Public Property PolicyExceptionTypeId As Integer
            Get
                Return m_PolicyExceptionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyExceptionTypeId, value, "PolicyExceptionTypeId", True)
            End Set
        End Property

        <DataMember(Name:="FederalEmployee", EmitDefaultValue:=False), DataField("federal_employee")>
        Protected m_FederalEmployee As Boolean
        Public Property FederalEmployee As Boolean
            Get
                Return m_FederalEmployee
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_FederalEmployee, value, "FederalEmployee", True)
            End Set
        End Property

        ''' <summary>
        ''' PremiumWritten, PremiumFullterm, PremiumChangeWritten and CurrentPremium are four
        ''' separate Decimal columns, and this class does no arithmetic between them. Setting
        ''' PremiumWritten to 500 and PremiumChangeWritten to -25.50 leaves PremiumFullterm as it
        ''' was.
        ''' </summary>
        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False), DataField("premium_written")>
        Protected m_PremiumWritten As Decimal
        Public Property PremiumWritten As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumWritten, value, "PremiumWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' The column premium_fullterm sits beside the other full-term amounts,
        ''' OriginalFullTermPremium and FullTermPremiumWithoutPersonalAutoFee, which live in their
        ''' own columns and are also set independently.
        ''' </summary>
        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False), DataField("premium_fullterm")>
        Protected m_PremiumFullterm As Decimal
        Public Property PremiumFullterm As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumFullterm, value, "PremiumFullterm", True)
            End Set
        End Property

        ''' <summary>
        ''' Only exactly zero is left out of the stream. A negative change such as -25.50 is not the
        ''' default and is always written.
        ''' </summary>
        <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False), DataField("premium_chg_written")>
        Protected m_PremiumChangeWritten As Decimal
        Public Property PremiumChangeWritten As Decimal
            Get
                Return m_PremiumChangeWritten
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' RenewalCreditDate's DataField takes a second argument, True, which no other field in
        ''' this class uses. Keep it when copying or moving this mapping.
        ''' </summary>
        <DataMember(Name:="RenewalCreditDate", EmitDefaultValue:=False), DataField("renewal_credit_date", True)>
        Protected m_RenewalCreditDate As InsDateTime
        Public Property RenewalCreditDate As InsDateTime
            Get
                Return m_RenewalCreditDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_RenewalCreditDate, value, "RenewalCreditDate", True)
            End Set
        End Property

        ''' <summary>
        ''' MonthsRate is a Boolean and holds only True or False, not a number of months.
        ''' </summary>
        <DataMember(Name:="MonthsRate", EmitDefaultValue:=False), DataField("months_rate")>
        Protected m_MonthsRate As Boolean
        Public Property MonthsRate As Boolean
            Get
                Return m_MonthsRate
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MonthsRate, value, "MonthsRate", True)
            End Set
        End Property

        <DataMember(Name:="PackageCredit", EmitDefaultValue:=False), DataField("package_credit")>
        Protected m_PackageCredit As Boolean
        Public Property PackageCredit As Boolean
            Get
                Return m_PackageCredit
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PackageCredit, value, "PackageCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyTypeId is a plain Integer on this record. An id of 0 is omitted from the stream
        ''' and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False), DataField("policytype_id")>
        Protected m_PolicyTypeId As Integer
        Public Property PolicyTypeId As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyTypeId, value, "PolicyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' CurrentPremium is a Decimal, so an amount such as 1234.56 keeps its cents exactly, which
        ''' a Double would not.
        ''' </summary>
        <DataMember(Name:="CurrentPremium", EmitDefaultValue:=False), DataField("current_premium")>
        Protected m_CurrentPremium As Decimal
        Public Property CurrentPremium As Decimal
            Get
                Return m_CurrentPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_CurrentPremium, value, "CurrentPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Agreement and AgreementDate are set separately. A True flag with an empty date, or a
        ''' date with a False flag, is stored exactly as given.
        ''' </summary>
        <DataMember(Name:="Agreement", EmitDefaultValue:=False), DataField("agreement")>
        Protected m_Agreement As Boolean
        Public Property Agreement As Boolean
            Get
                Return m_Agreement
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Agreement, value, "Agreement", True)
            End Set
        End Property

        <DataMember(Name:="AgreementDate", EmitDefaultValue:=False), DataField("agreement_date")>
        Protected m_AgreementDate As InsDateTime
        Public Property AgreementDate As InsDateTime
            Get
                Return m_AgreementDate
            End Get
            Set(value As InsDateTime)
                ' Setting AgreementDate does not switch Agreement to True. The two setters each
                ' write only their own field.
                SetFieldValue(Of InsDateTime)(m_AgreementDate, value, "AgreementDate", True)
            End Set
        End Property

        <DataMember(Name:="ApplicantStatement", EmitDefaultValue:=False), DataField("applicant_statement")>
        Protected m_ApplicantStatement As Boolean
        Public Property ApplicantStatement As Boolean
            Get
                Return m_ApplicantStatement
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ApplicantStatement, value, "ApplicantStatement", True)
            End Set
        End Property

        <DataMember(Name:="AutoHomeCredit", EmitDefaultValue:=False), DataField("auto_home_credit")>
        Protected m_AutoHomeCredit As Boolean
        Public Property AutoHomeCredit As Boolean
            Get
                Return m_AutoHomeCredit
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AutoHomeCredit, value, "AutoHomeCredit", True)
            End Set
        End Property

        <DataMember(Name:="BookTransfer", EmitDefaultValue:=False), DataField("book_transfer")>
        Protected m_BookTransfer As Boolean
        Public Property BookTransfer As Boolean
            Get
                Return m_BookTransfer
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_BookTransfer, value, "BookTransfer", True)
            End Set
        End Property

        <DataMember(Name:="CheckingAccount", EmitDefaultValue:=False), DataField("checking_account")>
        Protected m_CheckingAccount As Boolean
        Public Property CheckingAccount As Boolean
            Get
                Return m_CheckingAccount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_CheckingAccount, value, "CheckingAccount", True)
            End Set
        End Property

        ''' <summary>
        ''' String fields start as String.Empty, so getters return "" on a new instance. During
        ''' serialization the empty ones are briefly set to Nothing, then restored.
        ''' </summary>
        <DataMember(Name:="CurrentInsuranceCarrier", EmitDefaultValue:=False), DataField("current_insurance_carrier")>
        Protected m_CurrentInsuranceCarrier As String = String.Empty
        ''' <summary>
        ''' CurrentInsuranceCarrier is text, while PriorCarrier is a Boolean and PriorCarrierId an
        ''' Integer. The class keeps all three with no cross-checks.
        ''' </summary>
        Public Property CurrentInsuranceCarrier As String
            Get
                Return m_CurrentInsuranceCarrier
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CurrentInsuranceCarrier, value, "CurrentInsuranceCarrier", True)
            End Set
        End Property

        ''' <summary>
        ''' The column current_policy_exp_date shortens the member name. This date is in all three
        ''' callback lists, so an empty value is not written and comes back empty.
        ''' </summary>
        <DataMember(Name:="CurrentPolicyExpirationDate", EmitDefaultValue:=False), DataField("current_policy_exp_date")>
        Protected m_CurrentPolicyExpirationDate As InsDateTime
        Public Property CurrentPolicyExpirationDate As InsDateTime
            Get
                Return m_CurrentPolicyExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_CurrentPolicyExpirationDate, value, "CurrentPolicyExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Dependents is a whole-number count. A value of 0 is dropped from the stream and returns
        ''' as 0, the same as a count never entered.
        ''' </summary>
        <DataMember(Name:="Dependents", EmitDefaultValue:=False), DataField("dependents")>
        Protected m_Dependents As Integer
        Public Property Dependents As Integer
            Get
                Return m_Dependents
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Dependents, value, "Dependents", True)
            End Set
        End Property

        ''' <summary>
        ''' DiamondDiscount and DiamondLevelId are separate, so a level can be set while the
        ''' discount flag is False.
        ''' </summary>
        <DataMember(Name:="DiamondDiscount", EmitDefaultValue:=False), DataField("diamond_discount")>
        Protected m_DiamondDiscount As Boolean
        Public Property DiamondDiscount As Boolean
            Get
                Return m_DiamondDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_DiamondDiscount, value, "DiamondDiscount", True)
            End Set
        End Property

        <DataMember(Name:="DiamondLevelId", EmitDefaultValue:=False), DataField("diamondlevel_id")>
        Protected m_DiamondLevelId As Integer
        Public Property DiamondLevelId As Integer
            Get
                Return m_DiamondLevelId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DiamondLevelId, value, "DiamondLevelId", True)
            End Set
        End Property

        <DataMember(Name:="ElectronicSignature", EmitDefaultValue:=False), DataField("electronic_signature")>
        Protected m_ElectronicSignature As Boolean
        Public Property ElectronicSignature As Boolean
            Get
                Return m_ElectronicSignature
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ElectronicSignature, value, "ElectronicSignature", True)
            End Set
        End Property

        ''' <summary>
        ''' EmployerBusinessTypeId is an Integer id. The class does not check it against
        ''' EmployerName or any list.
        ''' </summary>
        <DataMember(Name:="EmployerBusinessTypeId", EmitDefaultValue:=False), DataField("employerbusinesstype_id")>
        Protected m_EmployerBusinessTypeId As Integer
        Public Property EmployerBusinessTypeId As Integer
            Get
                Return m_EmployerBusinessTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_EmployerBusinessTypeId, value, "EmployerBusinessTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' EmployerBusinessTypeDiscount is a Decimal in employerbusinesstype_disc, a column name
        ''' shortened from the member name. A discount of 0 is not sent.
        ''' </summary>
        <DataMember(Name:="EmployerBusinessTypeDiscount", EmitDefaultValue:=False), DataField("employerbusinesstype_disc")>
        Protected m_EmployerBusinessTypeDiscount As Decimal
        Public Property EmployerBusinessTypeDiscount As Decimal
            Get
                Return m_EmployerBusinessTypeDiscount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_EmployerBusinessTypeDiscount, value, "EmployerBusinessTypeDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' The ExistingAccount group has four fields: ExistingAccountDiscount is a Boolean,
        ''' ExistingAccountDriver and ExistingAccountType are Integers, and ExistingAccountNumber is
        ''' a String. Each is stored without reference to the others.
        ''' </summary>
        <DataMember(Name:="ExistingAccountDiscount", EmitDefaultValue:=False), DataField("existingaccount_discount")>
        Protected m_ExistingAccountDiscount As Boolean
        Public Property ExistingAccountDiscount As Boolean
            Get
                Return m_ExistingAccountDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ExistingAccountDiscount, value, "ExistingAccountDiscount", True)
            End Set
        End Property

        <DataMember(Name:="ExistingAccountDriver", EmitDefaultValue:=False), DataField("existingaccount_driver")>
        Protected m_ExistingAccountDriver As Integer
        Public Property ExistingAccountDriver As Integer
            Get
                Return m_ExistingAccountDriver
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ExistingAccountDriver, value, "ExistingAccountDriver", True)
            End Set
        End Property

        ''' <summary>
        ''' Because the number is text, leading zeros survive: "00123" is stored and sent as
        ''' "00123", whereas an Integer would hold 123. Only an empty or blank value is cleared by
        ''' the serialization callbacks.
        ''' </summary>
        <DataMember(Name:="ExistingAccountNumber", EmitDefaultValue:=False), DataField("existingaccount_number")>
        Protected m_ExistingAccountNumber As String = String.Empty
        Public Property ExistingAccountNumber As String
            Get
                Return m_ExistingAccountNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExistingAccountNumber, value, "ExistingAccountNumber", True)
            End Set
        End Property

        <DataMember(Name:="ExistingAccountType", EmitDefaultValue:=False), DataField("existingaccount_type")>
        Protected m_ExistingAccountType As Integer
        Public Property ExistingAccountType As Integer
            Get
                Return m_ExistingAccountType
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ExistingAccountType, value, "ExistingAccountType", True)
            End Set
        End Property

        <DataMember(Name:="ExpandedAuthority", EmitDefaultValue:=False), DataField("expanded_authority")>
        Protected m_ExpandedAuthority As Boolean
        Public Property ExpandedAuthority As Boolean
            Get
                Return m_ExpandedAuthority
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ExpandedAuthority, value, "ExpandedAuthority", True)
            End Set
        End Property

        ''' <summary>
        ''' ExpenseConstantFee is a Decimal and ExpenseConstantId an Integer in separate columns.
        ''' The fee is not looked up from the id here.
        ''' </summary>
        <DataMember(Name:="ExpenseConstantFee", EmitDefaultValue:=False), DataField("expenseconstant_fee")>
        Protected m_ExpenseConstantFee As Decimal
        Public Property ExpenseConstantFee As Decimal
            Get
                Return m_ExpenseConstantFee
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_ExpenseConstantFee, value, "ExpenseConstantFee", True)
            End Set
        End Property

        <DataMember(Name:="ExpenseConstantId", EmitDefaultValue:=False), DataField("expenseconstant_id")>
        Protected m_ExpenseConstantId As Integer
        Public Property ExpenseConstantId As Integer
            Get
                Return m_ExpenseConstantId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ExpenseConstantId, value, "ExpenseConstantId", True)
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class parses or checks this XML. It is stored and sent as an ordinary
        ''' string.
        ''' </summary>
        <DataMember(Name:="ExtendedPropertiesXml", EmitDefaultValue:=False), DataField("extendedproperties_xml")>
        Protected m_ExtendedPropertiesXml As String = String.Empty
        Public Property ExtendedPropertiesXml As String
            Get
                Return m_ExtendedPropertiesXml
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExtendedPropertiesXml, value, "ExtendedPropertiesXml", True)
            End Set
        End Property

        <DataMember(Name:="FullTermPremiumWithoutPersonalAutoFee", EmitDefaultValue:=False), DataField("ftp_without_paf")>
        Protected m_FullTermPremiumWithoutPersonalAutoFee As Decimal
        ''' <summary>
        ''' Setting PremiumFullterm does not update this amount, and setting this amount does not
        ''' change PremiumFullterm.
        ''' </summary>
        Public Property FullTermPremiumWithoutPersonalAutoFee As Decimal
            Get
                Return m_FullTermPremiumWithoutPersonalAutoFee
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_FullTermPremiumWithoutPersonalAutoFee, value, "FullTermPremiumWithoutPersonalAutoFee", True)
            End Set
        End Property

        ''' <summary>
        ''' Initials that are only white space become "" once the object has been serialized.
        ''' </summary>
        <DataMember(Name:="GeneralInfoInitials", EmitDefaultValue:=False), DataField("geninfo_initials")>
        Protected m_GeneralInfoInitials As String = String.Empty
        Public Property GeneralInfoInitials As String
            Get
                Return m_GeneralInfoInitials
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_GeneralInfoInitials, value, "GeneralInfoInitials", True)
            End Set
        End Property

        ''' <summary>
        ''' GeneralInfoInterviewDate maps to geninfo_interview_date, like the other GeneralInfo
        ''' members, whose columns all begin with geninfo_.
        ''' </summary>
        <DataMember(Name:="GeneralInfoInterviewDate", EmitDefaultValue:=False), DataField("geninfo_interview_date")>
        Protected m_GeneralInfoInterviewDate As InsDateTime
        Public Property GeneralInfoInterviewDate As InsDateTime
            Get
                Return m_GeneralInfoInterviewDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_GeneralInfoInterviewDate, value, "GeneralInfoInterviewDate", True)
            End Set
        End Property

        ''' <summary>
        ''' GeneralInfoYearsAtCurrent and GeneralInfoYearsAtPrevious hold whole numbers, and 0 is
        ''' not written. Both are independent of YearsEmployed.
        ''' </summary>
        <DataMember(Name:="GeneralInfoYearsAtCurrent", EmitDefaultValue:=False), DataField("geninfo_years_at_current")>
        Protected m_GeneralInfoYearsAtCurrent As Integer
        Public Property GeneralInfoYearsAtCurrent As Integer
            Get
                Return m_GeneralInfoYearsAtCurrent
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_GeneralInfoYearsAtCurrent, value, "GeneralInfoYearsAtCurrent", True)
            End Set
        End Property

        <DataMember(Name:="GeneralInfoYearsAtPrevious", EmitDefaultValue:=False), DataField("geninfo_years_at_previous")>
        Protected m_GeneralInfoYearsAtPrevious As Integer
        Public Property GeneralInfoYearsAtPrevious As Integer
            Get
                Return m_GeneralInfoYearsAtPrevious
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_GeneralInfoYearsAtPrevious, value, "GeneralInfoYearsAtPrevious", True)
            End Set
        End Property

        ''' <summary>
        ''' GroupTypeId is an Integer id with no check on its range. Any whole number, including
        ''' negatives, reaches SetFieldValue.
        ''' </summary>
        <DataMember(Name:="GroupTypeId", EmitDefaultValue:=False), DataField("grouptype_id")>
        Protected m_GroupTypeId As Integer
        Public Property GroupTypeId As Integer
            Get
                Return m_GroupTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_GroupTypeId, value, "GroupTypeId", True)
            End Set
        End Property

        <DataMember(Name:="InsuranceScoreCreditId", EmitDefaultValue:=False), DataField("insurancescorecredit_id")>
        Protected m_InsuranceScoreCreditId As Integer
        Public Property InsuranceScoreCreditId As Integer
            Get
                Return m_InsuranceScoreCreditId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_InsuranceScoreCreditId, value, "InsuranceScoreCreditId", True)
            End Set
        End Property

        ''' <summary>
        ''' LapsedTimeId is stored as an id, not as a length of time, so the class does no date
        ''' arithmetic with it.
        ''' </summary>
        <DataMember(Name:="LapsedTimeId", EmitDefaultValue:=False), DataField("lapsedtime_id")>
        Protected m_LapsedTimeId As Integer
        Public Property LapsedTimeId As Integer
            Get
                Return m_LapsedTimeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_LapsedTimeId, value, "LapsedTimeId", True)
            End Set
        End Property

        <DataMember(Name:="LevelTypeId", EmitDefaultValue:=False), DataField("leveltype_id")>
        Protected m_LevelTypeId As Integer
        Public Property LevelTypeId As Integer
            Get
                Return m_LevelTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_LevelTypeId, value, "LevelTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' LoginNamePhoneInvest is stored as given. Only a value that is entirely blank is cleared
        ''' when serializing, and text with surrounding spaces is kept as is.
        ''' </summary>
        <DataMember(Name:="LoginNamePhoneInvest", EmitDefaultValue:=False), DataField("login_name_phoneinvest")>
        Protected m_LoginNamePhoneInvest As String = String.Empty
        Public Property LoginNamePhoneInvest As String
            Get
                Return m_LoginNamePhoneInvest
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LoginNamePhoneInvest, value, "LoginNamePhoneInvest", True)
            End Set
        End Property

        <DataMember(Name:="LongevityDiscount", EmitDefaultValue:=False), DataField("longevity_discount")>
        Protected m_LongevityDiscount As Boolean
        Public Property LongevityDiscount As Boolean
            Get
                Return m_LongevityDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_LongevityDiscount, value, "LongevityDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' A blank identifier is dropped on serializing and returns as "", the same as one that was
        ''' never entered.
        ''' </summary>
        <DataMember(Name:="ManuallyCreatedClientIdentifier", EmitDefaultValue:=False), DataField("manually_created_client_identifier")>
        Protected m_ManuallyCreatedClientIdentifier As String = String.Empty
        ''' <summary>
        ''' An identifier of "  " is treated as blank by the callbacks and returns as "", while " X1
        ''' " keeps its spaces because it holds non-blank text.
        ''' </summary>
        Public Property ManuallyCreatedClientIdentifier As String
            Get
                Return m_ManuallyCreatedClientIdentifier
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ManuallyCreatedClientIdentifier, value, "ManuallyCreatedClientIdentifier", True)
            End Set
        End Property

        <DataMember(Name:="MexicoCoverage", EmitDefaultValue:=False), DataField("mexico_coverage")>
        Protected m_MexicoCoverage As Boolean
        Public Property MexicoCoverage As Boolean
            Get
                Return m_MexicoCoverage
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MexicoCoverage, value, "MexicoCoverage", True)
            End Set
        End Property

        ''' <summary>
        ''' Each of the six multiline policy-number strings sits beside a Boolean multiline discount
        ''' flag. Nothing here ties a flag to its number, so MultiLineDiscountHome can be True while
        ''' MultiLineHomePolicyNumber is empty, and the other way round.
        ''' </summary>
        <DataMember(Name:="MultiLineAutoPolicyNumber", EmitDefaultValue:=False), DataField("multiline_auto_policynumber")>
        Protected m_MultiLineAutoPolicyNumber As String = String.Empty
        ''' <summary>
        ''' MultiLineAutoPolicyNumber "A-100" is sent unchanged, while a blank value is cleared. The
        ''' string is not matched against any format.
        ''' </summary>
        Public Property MultiLineAutoPolicyNumber As String
            Get
                Return m_MultiLineAutoPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MultiLineAutoPolicyNumber, value, "MultiLineAutoPolicyNumber", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineBusinessPolicyNumber", EmitDefaultValue:=False), DataField("multiline_business_policynumber")>
        Protected m_MultiLineBusinessPolicyNumber As String = String.Empty
        Public Property MultiLineBusinessPolicyNumber As String
            Get
                Return m_MultiLineBusinessPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MultiLineBusinessPolicyNumber, value, "MultiLineBusinessPolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' MultiLineDiscount is a Decimal in multiline_disc, separate from the Integer
        ''' MultiLineDiscountPercentage and the six Boolean flags. Setting
        ''' MultiLineDiscountPercentage to 10 does not fill in MultiLineDiscount.
        ''' </summary>
        <DataMember(Name:="MultiLineDiscount", EmitDefaultValue:=False), DataField("multiline_disc")>
        Protected m_MultiLineDiscount As Decimal
        Public Property MultiLineDiscount As Decimal
            Get
                Return m_MultiLineDiscount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_MultiLineDiscount, value, "MultiLineDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' MultiLineDiscountAuto is the first of six multiline flags. Each has its own column with
        ''' the multiline_disc_ prefix and its own setter, so any number of them can be True
        ''' together.
        ''' </summary>
        <DataMember(Name:="MultiLineDiscountAuto", EmitDefaultValue:=False), DataField("multiline_disc_auto")>
        Protected m_MultiLineDiscountAuto As Boolean
        Public Property MultiLineDiscountAuto As Boolean
            Get
                Return m_MultiLineDiscountAuto
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MultiLineDiscountAuto, value, "MultiLineDiscountAuto", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineDiscountBusiness", EmitDefaultValue:=False), DataField("multiline_disc_business")>
        Protected m_MultiLineDiscountBusiness As Boolean
        Public Property MultiLineDiscountBusiness As Boolean
            Get
                Return m_MultiLineDiscountBusiness
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MultiLineDiscountBusiness, value, "MultiLineDiscountBusiness", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineDiscountHealth", EmitDefaultValue:=False), DataField("multiline_disc_health")>
        Protected m_MultiLineDiscountHealth As Boolean
        Public Property MultiLineDiscountHealth As Boolean
            Get
                Return m_MultiLineDiscountHealth
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MultiLineDiscountHealth, value, "MultiLineDiscountHealth", True)
            End Set
        End Property

        ''' <summary>
        ''' Setting MultiLineDiscountHome to True leaves MultiLineHomePolicyNumber untouched, even
        ''' when it is empty.
        ''' </summary>
        <DataMember(Name:="MultiLineDiscountHome", EmitDefaultValue:=False), DataField("multiline_disc_home")>
        Protected m_MultiLineDiscountHome As Boolean
        Public Property MultiLineDiscountHome As Boolean
            Get
                Return m_MultiLineDiscountHome
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MultiLineDiscountHome, value, "MultiLineDiscountHome", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineDiscountLife", EmitDefaultValue:=False), DataField("multiline_disc_life")>
        Protected m_MultiLineDiscountLife As Boolean
        Public Property MultiLineDiscountLife As Boolean
            Get
                Return m_MultiLineDiscountLife
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MultiLineDiscountLife, value, "MultiLineDiscountLife", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineDiscountUmbrella", EmitDefaultValue:=False), DataField("multiline_disc_umbrella")>
        Protected m_MultiLineDiscountUmbrella As Boolean
        Public Property MultiLineDiscountUmbrella As Boolean
            Get
                Return m_MultiLineDiscountUmbrella
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MultiLineDiscountUmbrella, value, "MultiLineDiscountUmbrella", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineHealthPolicyNumber", EmitDefaultValue:=False), DataField("multiline_health_policynumber")>
        Protected m_MultiLineHealthPolicyNumber As String = String.Empty
        Public Property MultiLineHealthPolicyNumber As String
            Get
                Return m_MultiLineHealthPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MultiLineHealthPolicyNumber, value, "MultiLineHealthPolicyNumber", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineHomePolicyNumber", EmitDefaultValue:=False), DataField("multiline_home_policynumber")>
        Protected m_MultiLineHomePolicyNumber As String = String.Empty
        Public Property MultiLineHomePolicyNumber As String
            Get
                Return m_MultiLineHomePolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MultiLineHomePolicyNumber, value, "MultiLineHomePolicyNumber", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineLifePolicyNumber", EmitDefaultValue:=False), DataField("multiline_life_policynumber")>
        Protected m_MultiLineLifePolicyNumber As String = String.Empty
        Public Property MultiLineLifePolicyNumber As String
            Get
                Return m_MultiLineLifePolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MultiLineLifePolicyNumber, value, "MultiLineLifePolicyNumber", True)
            End Set
        End Property

        <DataMember(Name:="MultiLineUmbrellaPolicyNumber", EmitDefaultValue:=False), DataField("multiline_umbrella_policynumber")>
        Protected m_MultiLineUmbrellaPolicyNumber As String = String.Empty
        Public Property MultiLineUmbrellaPolicyNumber As String
            Get
                Return m_MultiLineUmbrellaPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MultiLineUmbrellaPolicyNumber, value, "MultiLineUmbrellaPolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Column original_ftp abbreviates the full-term part of the member name, in the same way
        ''' as ftp_without_paf and premiumdiscount_ftp_without_discount.
        ''' </summary>
        <DataMember(Name:="OriginalFullTermPremium", EmitDefaultValue:=False), DataField("original_ftp")>
        Protected m_OriginalFullTermPremium As Decimal
        Public Property OriginalFullTermPremium As Decimal
            Get
                Return m_OriginalFullTermPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_OriginalFullTermPremium, value, "OriginalFullTermPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' OriginalInception is one of the nine dates switched by the callbacks. An empty inception
        ''' date leaves the stream and comes back as an empty date on both sides.
        ''' </summary>
        <DataMember(Name:="OriginalInception", EmitDefaultValue:=False), DataField("original_inception")>
        Protected m_OriginalInception As InsDateTime
        Public Property OriginalInception As InsDateTime
            Get
                Return m_OriginalInception
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_OriginalInception, value, "OriginalInception", True)
            End Set
        End Property

        ''' <summary>
        ''' PaidInFull and PaidInFullCredit are separate flags in paid_in_full and
        ''' paid_in_full_credit. Neither setter reads the other.
        ''' </summary>
        <DataMember(Name:="PaidInFull", EmitDefaultValue:=False), DataField("paid_in_full")>
        Protected m_PaidInFull As Boolean
        Public Property PaidInFull As Boolean
            Get
                Return m_PaidInFull
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PaidInFull, value, "PaidInFull", True)
            End Set
        End Property

        <DataMember(Name:="PaidInFullCredit", EmitDefaultValue:=False), DataField("paid_in_full_credit")>
        Protected m_PaidInFullCredit As Boolean
        Public Property PaidInFullCredit As Boolean
            Get
                Return m_PaidInFullCredit
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PaidInFullCredit, value, "PaidInFullCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' Pliga is a Decimal in column pliga, and a value of 0 is not sent.
        ''' </summary>
        <DataMember(Name:="Pliga", EmitDefaultValue:=False), DataField("pliga")>
        Protected m_Pliga As Decimal
        Public Property Pliga As Decimal
            Get
                Return m_Pliga
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_Pliga, value, "Pliga", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyFeeAmount and PolicyFeeTypeId form an amount and id pair, as do
        ''' ReinstatementFeeAmount with ReinstatementFeeTypeId and RewriteFeeAmount with
        ''' RewriteFeeTypeId. In each pair the amount is not looked up from the id.
        ''' </summary>
        <DataMember(Name:="PolicyFeeAmount", EmitDefaultValue:=False), DataField("policy_fee_amount")>
        Protected m_PolicyFeeAmount As Decimal
        Public Property PolicyFeeAmount As Decimal
            Get
                Return m_PolicyFeeAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_PolicyFeeAmount, value, "PolicyFeeAmount", True)
            End Set
        End Property

        <DataMember(Name:="PolicyFeeTypeId", EmitDefaultValue:=False), DataField("policyfeetype_id")>
        Protected m_PolicyFeeTypeId As Integer
        Public Property PolicyFeeTypeId As Integer
            Get
                Return m_PolicyFeeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyFeeTypeId, value, "PolicyFeeTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Column prem_fin_agree_date abbreviates the member name, and the Boolean
        ''' PremiumFinancialAgreement below uses prem_fin_agreement. The date and the flag are set
        ''' independently.
        ''' </summary>
        <DataMember(Name:="PremiumFinancialAgreementDate", EmitDefaultValue:=False), DataField("prem_fin_agree_date")>
        Protected m_PremiumFinancialAgreementDate As InsDateTime
        Public Property PremiumFinancialAgreementDate As InsDateTime
            Get
                Return m_PremiumFinancialAgreementDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_PremiumFinancialAgreementDate, value, "PremiumFinancialAgreementDate", True)
            End Set
        End Property

        <DataMember(Name:="PremiumFinancialAgreement", EmitDefaultValue:=False), DataField("prem_fin_agreement")>
        Protected m_PremiumFinancialAgreement As Boolean
        Public Property PremiumFinancialAgreement As Boolean
            Get
                Return m_PremiumFinancialAgreement
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PremiumFinancialAgreement, value, "PremiumFinancialAgreement", True)
            End Set
        End Property

        ''' <summary>
        ''' PriorCarrier is a Boolean, and PriorCarrierId below is its Integer id. A True flag with
        ''' an id of 0 is stored, and the 0 is then omitted from the stream.
        ''' </summary>
        <DataMember(Name:="PriorCarrier", EmitDefaultValue:=False), DataField("prior_carrier")>
        Protected m_PriorCarrier As Boolean
        Public Property PriorCarrier As Boolean
            Get
                Return m_PriorCarrier
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PriorCarrier, value, "PriorCarrier", True)
            End Set
        End Property

        <DataMember(Name:="PriorCarrierId", EmitDefaultValue:=False), DataField("priorcarrier_id")>
        Protected m_PriorCarrierId As Integer
        Public Property PriorCarrierId As Integer
            Get
                Return m_PriorCarrierId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PriorCarrierId, value, "PriorCarrierId", True)
            End Set
        End Property

        <DataMember(Name:="ProgramTypeId", EmitDefaultValue:=False), DataField("programtype_id")>
        Protected m_ProgramTypeId As Integer
        Public Property ProgramTypeId As Integer
            Get
                Return m_ProgramTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ProgramTypeId, value, "ProgramTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' ReferralDiscount is a Decimal. ReferralTypeDescription is text stored alongside
        ''' ReferralTypeId and not looked up from it, so the two can disagree.
        ''' </summary>
        <DataMember(Name:="ReferralDiscount", EmitDefaultValue:=False), DataField("referral_disc")>
        Protected m_ReferralDiscount As Decimal
        Public Property ReferralDiscount As Decimal
            Get
                Return m_ReferralDiscount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_ReferralDiscount, value, "ReferralDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' The description is one of the eighteen strings that start as String.Empty. Blank text
        ''' does not survive serialization, but non-blank text is kept exactly.
        ''' </summary>
        <DataMember(Name:="ReferralTypeDescription", EmitDefaultValue:=False), DataField("referraltype_dscr")>
        Protected m_ReferralTypeDescription As String = String.Empty
        Public Property ReferralTypeDescription As String
            Get
                Return m_ReferralTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ReferralTypeDescription, value, "ReferralTypeDescription", True)
            End Set
        End Property

        <DataMember(Name:="ReferralTypeId", EmitDefaultValue:=False), DataField("referraltype_id")>
        Protected m_ReferralTypeId As Integer
        Public Property ReferralTypeId As Integer
            Get
                Return m_ReferralTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ReferralTypeId, value, "ReferralTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' ReinstatementFeeAmount of 0 is not sent. The receiver reads 0 whether the fee was zero
        ''' or never set.
        ''' </summary>
        <DataMember(Name:="ReinstatementFeeAmount", EmitDefaultValue:=False), DataField("reinstatement_fee_amount")>
        Protected m_ReinstatementFeeAmount As Decimal
        Public Property ReinstatementFeeAmount As Decimal
            Get
                Return m_ReinstatementFeeAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_ReinstatementFeeAmount, value, "ReinstatementFeeAmount", True)
            End Set
        End Property

        <DataMember(Name:="ReinstatementFeeTypeId", EmitDefaultValue:=False), DataField("reinstatementfeetype_id")>
        Protected m_ReinstatementFeeTypeId As Integer
        Public Property ReinstatementFeeTypeId As Integer
            Get
                Return m_ReinstatementFeeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ReinstatementFeeTypeId, value, "ReinstatementFeeTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Remarks is one of the eighteen strings handled by the serialization callbacks. A value
        ''' of only spaces or line breaks does not survive serialization.
        ''' </summary>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False), DataField("remarks")>
        Protected m_Remarks As String = String.Empty
        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Remarks, value, "Remarks", True)
            End Set
        End Property

        <DataMember(Name:="ResidenceInfo", EmitDefaultValue:=False), DataField("residence_info")>
        Protected m_ResidenceInfo As Boolean
        Public Property ResidenceInfo As Boolean
            Get
                Return m_ResidenceInfo
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ResidenceInfo, value, "ResidenceInfo", True)
            End Set
        End Property

        ''' <summary>
        ''' RewriteFeeAmount follows the same Decimal rule: 0 is omitted, and any other value,
        ''' negative ones included, is written.
        ''' </summary>
        <DataMember(Name:="RewriteFeeAmount", EmitDefaultValue:=False), DataField("rewrite_fee_amount")>
        Protected m_RewriteFeeAmount As Decimal
        Public Property RewriteFeeAmount As Decimal
            Get
                Return m_RewriteFeeAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_RewriteFeeAmount, value, "RewriteFeeAmount", True)
            End Set
        End Property

        <DataMember(Name:="RewriteFeeTypeId", EmitDefaultValue:=False), DataField("rewritefeetype_id")>
        Protected m_RewriteFeeTypeId As Integer
        Public Property RewriteFeeTypeId As Integer
            Get
                Return m_RewriteFeeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RewriteFeeTypeId, value, "RewriteFeeTypeId", True)
            End Set
        End Property

        <DataMember(Name:="SpecialLargeDeductible", EmitDefaultValue:=False), DataField("special_large_deductible")>
        Protected m_SpecialLargeDeductible As Boolean
        Public Property SpecialLargeDeductible As Boolean
            Get
                Return m_SpecialLargeDeductible
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SpecialLargeDeductible, value, "SpecialLargeDeductible", True)
            End Set
        End Property

        ''' <summary>
        ''' SuperiorRiskCredit is an Integer, not a Boolean. A credit of 0 and an unset credit look
        ''' alike after a read.
        ''' </summary>
        <DataMember(Name:="SuperiorRiskCredit", EmitDefaultValue:=False), DataField("superior_risk_credit")>
        Protected m_SuperiorRiskCredit As Integer
        Public Property SuperiorRiskCredit As Integer
            Get
                Return m_SuperiorRiskCredit
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_SuperiorRiskCredit, value, "SuperiorRiskCredit", True)
            End Set
        End Property

        <DataMember(Name:="TenantForm", EmitDefaultValue:=False), DataField("tenant_form")>
        Protected m_TenantForm As Boolean
        Public Property TenantForm As Boolean
            Get
                Return m_TenantForm
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_TenantForm, value, "TenantForm", True)
            End Set
        End Property

        <DataMember(Name:="TortTypeId", EmitDefaultValue:=False), DataField("torttype_id")>
        Protected m_TortTypeId As Integer
        Public Property TortTypeId As Integer
            Get
                Return m_TortTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_TortTypeId, value, "TortTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' A driver count of 0 is omitted from the stream and reads back as 0, the same as a count
        ''' never set.
        ''' </summary>
        <DataMember(Name:="TotalNumOfDrivers", EmitDefaultValue:=False), DataField("total_num_of_drivers")>
        Protected m_TotalNumOfDrivers As Integer
        Public Property TotalNumOfDrivers As Integer
            Get
                Return m_TotalNumOfDrivers
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_TotalNumOfDrivers, value, "TotalNumOfDrivers", True)
            End Set
        End Property

        ''' <summary>
        ''' UnacceptableRisk is only a stored flag, and nothing in the class refuses a change or a
        ''' serialization when it is True.
        ''' </summary>
        <DataMember(Name:="UnacceptableRisk", EmitDefaultValue:=False), DataField("unacceptable_risk")>
        Protected m_UnacceptableRisk As Boolean
        Public Property UnacceptableRisk As Boolean
            Get
                Return m_UnacceptableRisk
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_UnacceptableRisk, value, "UnacceptableRisk", True)
            End Set
        End Property

        ''' <summary>
        ''' UnderInit follows the same blank-to-empty rule as the other strings, so "  " becomes ""
        ''' after serializing.
        ''' </summary>
        <DataMember(Name:="UnderInit", EmitDefaultValue:=False), DataField("under_init")>
        Protected m_UnderInit As String = String.Empty
        Public Property UnderInit As String
            Get
                Return m_UnderInit
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_UnderInit, value, "UnderInit", True)
            End Set
        End Property

        ''' <summary>
        ''' UnderwriteDate is the last of the nine dates named in each callback.
        ''' </summary>
        <DataMember(Name:="UnderwriteDate", EmitDefaultValue:=False), DataField("underwrite_date")>
        Protected m_UnderwriteDate As InsDateTime
        Public Property UnderwriteDate As InsDateTime
            Get
                Return m_UnderwriteDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_UnderwriteDate, value, "UnderwriteDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Column workloss has no underscore, unlike most multi-word columns here, so it cannot be
        ''' rebuilt from the member name by inserting underscores.
        ''' </summary>
        <DataMember(Name:="WorkLoss", EmitDefaultValue:=False), DataField("workloss")>
        Protected m_WorkLoss As Boolean
        Public Property WorkLoss As Boolean
            Get
                Return m_WorkLoss
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WorkLoss, value, "WorkLoss", True)
            End Set
        End Property

        ''' <summary>
        ''' YearsEmployed is an Integer count, independent of the GeneralInfoYears fields.
        ''' </summary>
        <DataMember(Name:="YearsEmployed", EmitDefaultValue:=False), DataField("years_employed")>
        Protected m_YearsEmployed As Integer
        Public Property YearsEmployed As Integer
            Get
                Return m_YearsEmployed
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_YearsEmployed, value, "YearsEmployed", True)
            End Set
        End Property

        ''' <summary>
        ''' PremiumDiscountAmount, PremiumDiscountFactor and
        ''' PremiumDiscountFullTermPremiumWithoutDiscount are stored independently. With 1000 as the
        ''' premium and 0.9 as the factor, no amount of 100 is filled in, and the caller must set
        ''' it.
        ''' </summary>
        <DataMember(Name:="PremiumDiscountAmount", EmitDefaultValue:=False), DataField("premiumdiscount_amount")>
        Protected m_PremiumDiscountAmount As Decimal
        Public Property PremiumDiscountAmount As Decimal
            Get
                Return m_PremiumDiscountAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumDiscountAmount, value, "PremiumDiscountAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' A factor of 0 is omitted like any zero and comes back as 0, not 1. A receiver that
        ''' multiplies by it gets 0 for an unset factor.
        ''' </summary>
        <DataMember(Name:="PremiumDiscountFactor", EmitDefaultValue:=False), DataField("premiumdiscount_factor")>
        Protected m_PremiumDiscountFactor As Decimal
        Public Property PremiumDiscountFactor As Decimal
            Get
                Return m_PremiumDiscountFactor
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumDiscountFactor, value, "PremiumDiscountFactor", True)
            End Set
        End Property

        <DataMember(Name:="PremiumDiscountFullTermPremiumWithoutDiscount", EmitDefaultValue:=False), DataField("premiumdiscount_ftp_without_discount")>
        Protected m_PremiumDiscountFullTermPremiumWithoutDiscount As Decimal
        Public Property PremiumDiscountFullTermPremiumWithoutDiscount As Decimal
            Get
                Return m_PremiumDiscountFullTermPremiumWithoutDiscount
            End Get
            Set(value As Decimal)
                ' The setter stores the given figure only and does not recompute
                ' PremiumDiscountAmount.
                SetFieldValue(Of Decimal)(m_PremiumDiscountFullTermPremiumWithoutDiscount, value, "PremiumDiscountFullTermPremiumWithoutDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' SuperiorRiskCreditSystemGenerated, SafeDriverSystemGenerated and
        ''' InsuranceScoreCreditIdSystemGenerated each sit beside a manual field and an Override
        ''' flag. This class stores all three independently and does not choose between them.
        ''' </summary>
        <DataMember(Name:="SuperiorRiskCreditSystemGenerated", EmitDefaultValue:=False), DataField("superior_risk_credit_sys_generated")>
        Protected m_SuperiorRiskCreditSystemGenerated As Integer
        Public Property SuperiorRiskCreditSystemGenerated As Integer
            Get
                Return m_SuperiorRiskCreditSystemGenerated
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_SuperiorRiskCreditSystemGenerated, value, "SuperiorRiskCreditSystemGenerated", True)
            End Set
        End Property

        <DataMember(Name:="SafeDriverSystemGenerated", EmitDefaultValue:=False), DataField("safe_driver_sys_generated")>
        Protected m_SafeDriverSystemGenerated As Boolean
        Public Property SafeDriverSystemGenerated As Boolean
            Get
                Return m_SafeDriverSystemGenerated
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SafeDriverSystemGenerated, value, "SafeDriverSystemGenerated", True)
            End Set
        End Property

        <DataMember(Name:="InsuranceScoreCreditIdSystemGenerated", EmitDefaultValue:=False), DataField("insurancescorecredit_id_sys_generated")>
        Protected m_InsuranceScoreCreditIdSystemGenerated As Integer
        Public Property InsuranceScoreCreditIdSystemGenerated As Integer
            Get
                Return m_InsuranceScoreCreditIdSystemGenerated
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_InsuranceScoreCreditIdSystemGenerated, value, "InsuranceScoreCreditIdSystemGenerated", True)
            End Set
        End Property

        ''' <summary>
        ''' The three Override flags are plain Booleans. Setting SuperiorRiskCreditOverride to True
        ''' does not copy SuperiorRiskCreditSystemGenerated into SuperiorRiskCredit.
        ''' </summary>
        <DataMember(Name:="SuperiorRiskCreditOverride", EmitDefaultValue:=False), DataField("superior_risk_credit_override")>
        Protected m_SuperiorRiskCreditOverride As Boolean
        Public Property SuperiorRiskCreditOverride As Boolean
            Get
                Return m_SuperiorRiskCreditOverride
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SuperiorRiskCreditOverride, value, "SuperiorRiskCreditOverride", True)
            End Set
        End Property

        <DataMember(Name:="SafeDriverOverride", EmitDefaultValue:=False), DataField("safe_driver_override")>
        Protected m_SafeDriverOverride As Boolean
        Public Property SafeDriverOverride As Boolean
            Get
                Return m_SafeDriverOverride
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SafeDriverOverride, value, "SafeDriverOverride", True)
            End Set
        End Property

        <DataMember(Name:="InsuranceScoreCreditIdOverride", EmitDefaultValue:=False), DataField("insurancescorecredit_id_override")>
        Protected m_InsuranceScoreCreditIdOverride As Boolean
        Public Property InsuranceScoreCreditIdOverride As Boolean
            Get
                Return m_InsuranceScoreCreditIdOverride
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_InsuranceScoreCreditIdOverride, value, "InsuranceScoreCreditIdOverride", True)
            End Set
        End Property

        <DataMember(Name:="RateNoReports", EmitDefaultValue:=False), DataField("rate_no_reports")>
        Protected m_RateNoReports As Boolean
        Public Property RateNoReports As Boolean
            Get
                Return m_RateNoReports
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_RateNoReports, value, "RateNoReports", True)
            End Set
        End Property

        ''' <summary>
        ''' TierTypeId is an Integer id that is not compared with any other field here.
        ''' </summary>
        <DataMember(Name:="TierTypeId", EmitDefaultValue:=False), DataField("tiertype_id")>
        Protected m_TierTypeId As Integer
        Public Property TierTypeId As Integer
            Get
                Return m_TierTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_TierTypeId, value, "TierTypeId", True)
            End Set
        End Property

        <DataMember(Name:="SelectMarketCredit", EmitDefaultValue:=False), DataField("select_market_credit")>
        Protected m_SelectMarketCredit As Boolean
        Public Property SelectMarketCredit As Boolean
            Get
                Return m_SelectMarketCredit
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SelectMarketCredit, value, "SelectMarketCredit", True)
            End Set
        End Property

        <DataMember(Name:="AutoEnhancement", EmitDefaultValue:=False), DataField("auto_enhancement")>
        Protected m_AutoEnhancement As Boolean
        Public Property AutoEnhancement As Boolean
            Get
                Return m_AutoEnhancement
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AutoEnhancement, value, "AutoEnhancement", True)
            End Set
        End Property

        <DataMember(Name:="FacultativeReinsurance", EmitDefaultValue:=False), DataField("facultative_reinsurance")>
        Protected m_FacultativeReinsurance As Boolean
        Public Property FacultativeReinsurance As Boolean
            Get
                Return m_FacultativeReinsurance
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_FacultativeReinsurance, value, "FacultativeReinsurance", True)
            End Set
        End Property

        <DataMember(Name:="EmployeeDiscount", EmitDefaultValue:=False), DataField("employee_discount")>
        Protected m_EmployeeDiscount As Boolean
        Public Property EmployeeDiscount As Boolean
            Get
                Return m_EmployeeDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_EmployeeDiscount, value, "EmployeeDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' Column is_proxycard_returned keeps the Is prefix of the member but joins proxy and card
        ''' into one word.
        ''' </summary>
        <DataMember(Name:="IsProxyCardReturned", EmitDefaultValue:=False), DataField("is_proxycard_returned")>
        Protected m_IsProxyCardReturned As Boolean
        Public Property IsProxyCardReturned As Boolean
            Get
                Return m_IsProxyCardReturned
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IsProxyCardReturned, value, "IsProxyCardReturned", True)
            End Set
        End Property

        ''' <summary>
        ''' Like the other Decimal factors, a zero value is not sent and reads back as 0.
        ''' </summary>
        <DataMember(Name:="NormalizedInsuranceScoreFactor", EmitDefaultValue:=False), DataField("normalized_insurance_score_factor")>
        Protected m_NormalizedInsuranceScoreFactor As Decimal
        Public Property NormalizedInsuranceScoreFactor As Decimal
            Get
                Return m_NormalizedInsuranceScoreFactor
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_NormalizedInsuranceScoreFactor, value, "NormalizedInsuranceScoreFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' Int16 holds -32768 to 32767, a smaller range than the Integer TotalNumOfVehicles.
        ''' Converting an Integer with CShort throws OverflowException above that range, for example
        ''' at 40000.
        ''' </summary>
        <DataMember(Name:="TotalNumberOfVehiclesSystemGenerated", EmitDefaultValue:=False), DataField("total_num_of_vehicles_sysgen")>
        Protected m_TotalNumberOfVehiclesSystemGenerated As Int16
        ''' <summary>
        ''' The getter returns an Int16. It widens to Integer without a cast, so comparing it with
        ''' TotalNumOfVehicles needs no conversion, while the other direction does.
        ''' </summary>
        Public Property TotalNumberOfVehiclesSystemGenerated As Int16
            Get
                Return m_TotalNumberOfVehiclesSystemGenerated
            End Get
            Set(value As Int16)
                SetFieldValue(Of Int16)(m_TotalNumberOfVehiclesSystemGenerated, value, "TotalNumberOfVehiclesSystemGenerated", True)
            End Set
        End Property

        ''' <summary>
        ''' The field stays a DataMember mapped to total_num_of_violations. It is still serialized
        ''' and mapped even though the property is marked Obsolete, and code inside this class
        ''' reaches the field without the warning.
        ''' </summary>
        <DataMember(Name:="TotalNumOfViolations", EmitDefaultValue:=False), DataField("total_num_of_violations")>
        Protected m_TotalNumOfViolations As Integer
        ''' <summary>
        ''' Using this property raises a compiler warning in calling code. The field and its column
        ''' stay in use until both are taken out.
        ''' </summary>
        <Obsolete("Will be removed in 515, and removed from table in 516")>
        Public Property TotalNumOfViolations As Integer
            Get
                ' Code inside this class reads the field directly and gets no Obsolete warning.
                ' Only uses of the property from outside raise one.
                Return m_TotalNumOfViolations
            End Get
            Set(value As Integer)
                ' Writes through the obsolete property still go through SetFieldValue with
                ' "TotalNumOfViolations", like any other setter.
                SetFieldValue(Of Integer)(m_TotalNumOfViolations, value, "TotalNumOfViolations", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before the fields are written. With EmitDefaultValue set to False, a member is
        ''' left out of the stream only when it holds its type's default. For String that default is
        ''' Nothing, not String.Empty, so empty text is switched to Nothing here to keep it out.
        ''' This changes the live fields of this object, not a copy. Until OnSerializedMethod
        ''' restores them, a thread reading this same instance can see Nothing.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On Serializing, set empty strings to Nothing, so that they are not serialized
            ' Or, if Not serialized Not-Nothing get changed Nothing by the deserializer.
            If String.IsNullOrWhiteSpace(m_AccidentalDeathAndDismemberment) Then m_AccidentalDeathAndDismemberment = Nothing
            ' IsNullOrWhiteSpace also matches text made only of spaces, tabs or line breaks. Such
            ' a value is not sent, and OnSerializedMethod later replaces it with String.Empty, so
            ' a WarpId of three spaces is "" on both sides afterwards.
            If String.IsNullOrWhiteSpace(m_WarpId) Then m_WarpId = Nothing
            ' Every string field with a String.Empty initializer appears in all three callbacks. A
            ' string left out of this list is written even when empty. One left out of
            ' OnDeserializedMethod comes back as Nothing whenever its member is absent from the
            ' stream.
            If String.IsNullOrWhiteSpace(m_EmployerName) Then m_EmployerName = Nothing
            ' Round trip for an empty CurrentInsuranceCarrier: "" becomes Nothing here and the
            ' member is skipped in the stream. OnSerializedMethod sets the sender's field back to
            ' "". The receiver's field is never assigned, stays Nothing, and is set to "" by
            ' OnDeserializedMethod.
            If String.IsNullOrWhiteSpace(m_CurrentInsuranceCarrier) Then m_CurrentInsuranceCarrier = Nothing
            ' "00123" is not blank and stays. A value of only spaces becomes Nothing so that it is
            ' left out of the stream.
            If String.IsNullOrWhiteSpace(m_ExistingAccountNumber) Then m_ExistingAccountNumber = Nothing
            ' ExtendedPropertiesXml is treated as plain text. Only an empty or blank value is
            ' dropped, and any other content is written unchanged without being parsed.
            If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml) Then m_ExtendedPropertiesXml = Nothing
            ' Each test reads and writes only its own field, so the order of these lines has no
            ' effect on the result.
            If String.IsNullOrWhiteSpace(m_GeneralInfoInitials) Then m_GeneralInfoInitials = Nothing
            If String.IsNullOrWhiteSpace(m_LoginNamePhoneInvest) Then m_LoginNamePhoneInvest = Nothing
            If String.IsNullOrWhiteSpace(m_ManuallyCreatedClientIdentifier) Then m_ManuallyCreatedClientIdentifier = Nothing
            ' The six multiline numbers are cleared one by one. A blank home number is dropped
            ' even when MultiLineDiscountHome is True, because the flag is not looked at.
            If String.IsNullOrWhiteSpace(m_MultiLineAutoPolicyNumber) Then m_MultiLineAutoPolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_MultiLineBusinessPolicyNumber) Then m_MultiLineBusinessPolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_MultiLineHealthPolicyNumber) Then m_MultiLineHealthPolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_MultiLineHomePolicyNumber) Then m_MultiLineHomePolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_MultiLineLifePolicyNumber) Then m_MultiLineLifePolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_MultiLineUmbrellaPolicyNumber) Then m_MultiLineUmbrellaPolicyNumber = Nothing
            ' ReferralTypeDescription is cleared when blank, even if ReferralTypeId is non-zero.
            ' The two are tested separately.
            If String.IsNullOrWhiteSpace(m_ReferralTypeDescription) Then m_ReferralTypeDescription = Nothing
            ' Remarks that hold real text keep their leading and trailing spaces. Only a value
            ' made entirely of white space is dropped and later comes back as "".
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            ' UnderInit is the last of the eighteen strings. A new String field needs a line in
            ' this list and in both restoring lists.
            If String.IsNullOrWhiteSpace(m_UnderInit) Then m_UnderInit = Nothing

            ' Same for special InsDateTime properties
            If m_LossFreeDate.IsEmpty Then m_LossFreeDate.SetToNothing()
            ' These calls act on the fields themselves, so each changed date stays in its Nothing
            ' state on this object until OnSerializedMethod reverses it.
            If m_AnniversaryCreditDate.IsEmpty Then m_AnniversaryCreditDate.SetToNothing()
            ' RenewalCreditDate is handled like every other date here, even though its DataField
            ' carries an extra argument. These callbacks do not look at DataField.
            If m_RenewalCreditDate.IsEmpty Then m_RenewalCreditDate.SetToNothing()
            ' AgreementDate is switched to its Nothing state when empty, whatever the Agreement
            ' flag holds.
            If m_AgreementDate.IsEmpty Then m_AgreementDate.SetToNothing()
            If m_CurrentPolicyExpirationDate.IsEmpty Then m_CurrentPolicyExpirationDate.SetToNothing()
            If m_GeneralInfoInterviewDate.IsEmpty Then m_GeneralInfoInterviewDate.SetToNothing()
            If m_OriginalInception.IsEmpty Then m_OriginalInception.SetToNothing()
            ' As with the others, only an empty date is switched. A date holding a real value is
            ' written unchanged.
            If m_PremiumFinancialAgreementDate.IsEmpty Then m_PremiumFinancialAgreementDate.SetToNothing()
            ' The nine dates listed here must match the lists in OnSerializedMethod and
            ' OnDeserializedMethod. A date switched here but not restored there keeps its Nothing
            ' state after serializing.
            If m_UnderwriteDate.IsEmpty Then m_UnderwriteDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the object has been written. OnSerializingMethod changed the live fields, and
        ''' the getters return those fields directly. This undoes the change so readers get
        ''' String.Empty and empty dates again, not Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After Serializing, OnSerializing may have set Nullable<> reference types to Nothing.
            ' To assure that they do not remain Nothing, they are set back to string.empty here.
            ' Otherwise "OnDeserializing" not needed, since they are set to Nothing by default.

            If m_AccidentalDeathAndDismemberment Is Nothing Then m_AccidentalDeathAndDismemberment = String.Empty
            ' Only Nothing is replaced. A field that already held Nothing before serializing began
            ' also leaves as String.Empty. Blank text dropped by OnSerializingMethod comes back as
            ' "", not as its original spaces.
            If m_WarpId Is Nothing Then m_WarpId = String.Empty
            ' If writing throws part way through, this method is not run, so fields that
            ' OnSerializingMethod set to Nothing stay Nothing on this object.
            If m_EmployerName Is Nothing Then m_EmployerName = String.Empty
            ' The sender's field becomes "" again here, whether it held "" or blank text before
            ' serializing.
            If m_CurrentInsuranceCarrier Is Nothing Then m_CurrentInsuranceCarrier = String.Empty
            If m_ExistingAccountNumber Is Nothing Then m_ExistingAccountNumber = String.Empty
            If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
            If m_GeneralInfoInitials Is Nothing Then m_GeneralInfoInitials = String.Empty
            If m_LoginNamePhoneInvest Is Nothing Then m_LoginNamePhoneInvest = String.Empty
            If m_ManuallyCreatedClientIdentifier Is Nothing Then m_ManuallyCreatedClientIdentifier = String.Empty
            If m_MultiLineAutoPolicyNumber Is Nothing Then m_MultiLineAutoPolicyNumber = String.Empty
            If m_MultiLineBusinessPolicyNumber Is Nothing Then m_MultiLineBusinessPolicyNumber = String.Empty
            If m_MultiLineHealthPolicyNumber Is Nothing Then m_MultiLineHealthPolicyNumber = String.Empty
            If m_MultiLineHomePolicyNumber Is Nothing Then m_MultiLineHomePolicyNumber = String.Empty
            If m_MultiLineLifePolicyNumber Is Nothing Then m_MultiLineLifePolicyNumber = String.Empty
            If m_MultiLineUmbrellaPolicyNumber Is Nothing Then m_MultiLineUmbrellaPolicyNumber = String.Empty
            If m_ReferralTypeDescription Is Nothing Then m_ReferralTypeDescription = String.Empty
            ' ReferralTypeDescription and Remarks are restored by the same test, and text that was
            ' kept for writing is not Nothing and so is left alone.
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            ' The Serializable attribute also allows binary serialization, which honours these
            ' same callbacks. There every field is written, Nothing included, so the restore steps
            ' here and after reading still apply.
            If m_UnderInit Is Nothing Then m_UnderInit = String.Empty

            ' Restoring uses IsNothing as the counterpart of the IsEmpty test in
            ' OnSerializingMethod, so dates that held a real value are never touched.
            If m_LossFreeDate.IsNothing Then m_LossFreeDate.SetToEmpty()
            ' Each date is restored on its own, and a date that had a real value fails the
            ' IsNothing test and stays as it was.
            If m_AnniversaryCreditDate.IsNothing Then m_AnniversaryCreditDate.SetToEmpty()
            If m_RenewalCreditDate.IsNothing Then m_RenewalCreditDate.SetToEmpty()
            If m_AgreementDate.IsNothing Then m_AgreementDate.SetToEmpty()
            If m_CurrentPolicyExpirationDate.IsNothing Then m_CurrentPolicyExpirationDate.SetToEmpty()
            If m_GeneralInfoInterviewDate.IsNothing Then m_GeneralInfoInterviewDate.SetToEmpty()
            If m_OriginalInception.IsNothing Then m_OriginalInception.SetToEmpty()
            If m_PremiumFinancialAgreementDate.IsNothing Then m_PremiumFinancialAgreementDate.SetToEmpty()
            ' This is the last of the nine dates. After this line none of them is left in the
            ' Nothing state that OnSerializingMethod set.
            If m_UnderwriteDate.IsNothing Then m_UnderwriteDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs once every member present in the stream has been read. The data contract serializer
        ''' builds the object without running field initializers, so any string member missing from
        ''' the stream is still Nothing here. That covers members left out because they were empty
        ''' and members the sender never had. This puts String.Empty back, so none of these eighteen
        ''' fields is Nothing when deserialization finishes.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On Deserializing, because the Serializer bypasses the Auto-Properties, simply set
            ' Nullable<> reference-Types back to their defaults

            ' NOTE: Even though OnSerialize "sets these back to their default" -- Empty --
            '       it seems that the default for Nullable<> types is Nothing, so it seems
            '       necessary to do it here too, To Be Safe...
            ' -- NOTE: There is no OnDeserializing in this class, so no need to do it again there too.

            If m_AccidentalDeathAndDismemberment Is Nothing Then m_AccidentalDeathAndDismemberment = String.Empty
            ' A WarpId sent from Nothing and one sent from blank text arrive alike as
            ' String.Empty, so the receiver cannot tell them apart.
            If m_WarpId Is Nothing Then m_WarpId = String.Empty
            ' A member present in the stream with text has already been set before this runs, so
            ' the test skips it. Only members absent from the stream are still Nothing here.
            If m_EmployerName Is Nothing Then m_EmployerName = String.Empty
            If m_CurrentInsuranceCarrier Is Nothing Then m_CurrentInsuranceCarrier = String.Empty
            If m_ExistingAccountNumber Is Nothing Then m_ExistingAccountNumber = String.Empty
            If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
            If m_GeneralInfoInitials Is Nothing Then m_GeneralInfoInitials = String.Empty
            If m_LoginNamePhoneInvest Is Nothing Then m_LoginNamePhoneInvest = String.Empty
            If m_ManuallyCreatedClientIdentifier Is Nothing Then m_ManuallyCreatedClientIdentifier = String.Empty
            If m_MultiLineAutoPolicyNumber Is Nothing Then m_MultiLineAutoPolicyNumber = String.Empty
            If m_MultiLineBusinessPolicyNumber Is Nothing Then m_MultiLineBusinessPolicyNumber = String.Empty
            If m_MultiLineHealthPolicyNumber Is Nothing Then m_MultiLineHealthPolicyNumber = String.Empty
            If m_MultiLineHomePolicyNumber Is Nothing Then m_MultiLineHomePolicyNumber = String.Empty
            If m_MultiLineLifePolicyNumber Is Nothing Then m_MultiLineLifePolicyNumber = String.Empty
            If m_MultiLineUmbrellaPolicyNumber Is Nothing Then m_MultiLineUmbrellaPolicyNumber = String.Empty
            ' ReferralTypeDescription arrives as "" when the sender's was blank, even if
            ' ReferralTypeId arrived non-zero.
            If m_ReferralTypeDescription Is Nothing Then m_ReferralTypeDescription = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            ' UnderInit is the last string restored. After this line none of the eighteen fields
            ' reads as Nothing.
            If m_UnderInit Is Nothing Then m_UnderInit = String.Empty

            ' Only dates that report IsNothing are set to empty. A date that was read with a value
            ' is left exactly as read.
            If m_LossFreeDate.IsNothing Then m_LossFreeDate.SetToEmpty()
            ' AnniversaryCreditDate is restored separately from AnniversaryCredit and
            ' AnniversaryCreditAmount, which are value types and need no step here.
            If m_AnniversaryCreditDate.IsNothing Then m_AnniversaryCreditDate.SetToEmpty()
            If m_RenewalCreditDate.IsNothing Then m_RenewalCreditDate.SetToEmpty()
            If m_AgreementDate.IsNothing Then m_AgreementDate.SetToEmpty()
            If m_CurrentPolicyExpirationDate.IsNothing Then m_CurrentPolicyExpirationDate.SetToEmpty()
            If m_GeneralInfoInterviewDate.IsNothing Then m_GeneralInfoInterviewDate.SetToEmpty()
            If m_OriginalInception.IsNothing Then m_OriginalInception.SetToEmpty()
            ' PremiumFinancialAgreementDate becomes empty here when it was absent from the stream,
            ' whatever PremiumFinancialAgreement arrived as.
            If m_PremiumFinancialAgreementDate.IsNothing Then m_PremiumFinancialAgreementDate.SetToEmpty()
            ' The date lists in all three callbacks must name the same nine fields. A date missing
            ' from this list can stay in its Nothing state after a read.
            If m_UnderwriteDate.IsNothing Then m_UnderwriteDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
