Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace Objects.Policy
    ''' <summary>
    ''' Class that contains Motor Cycle policylevel information.
    ''' </summary>
    <Serializable()> _
    <KnownType(GetType(Coverage))> _
    <KnownType(GetType(AdditionalInterest))> _
    <KnownType(GetType(ScheduledItem))> _
    <KnownType(GetType(ExcessLimit))> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "Motorcycle")> _
    <DataTable("Connection_Company", "Motorcycle", "", New String() {"policy_id", "policyimage_num", "motorcycle_num"})> _
    Partial Public Class Motorcycle
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithModifiers, Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithTerritoryNum, Interfaces.IPDetObjWithCoverages, Interfaces.IPDetObjWithAddedDeletedImageNum, Interfaces.ICoverageDefaultPlanRiskWithCoverages

#Region " Object Field Variable(s) "
        ' Declare fields for properties


        <DataField("coverage_default_plan_applied")> _
        <DataMember(Name:="CoverageDefaultPlanApplied", EmitDefaultValue:=False)> _
        Protected m_CoverageDefaultPlanApplied As Boolean
        ''' <summary>
        ''' Every member uses EmitDefaultValue:=False, so False, 0, 0D and Nothing are not written
        ''' at all. A reader gets the same default back. For example, DaysLapsed = 0 and a missing
        ''' DaysLapsed element read the same.
        ''' </summary>
        <DataField("motorcycle_num")> _
        <DataMember(Name:="MotorcycleNum", EmitDefaultValue:=False)> _
        Protected m_MotorcycleNum As IdValue
        ''' <summary>
        ''' Holds the value behind PackagePartNum, which implements IPDetObjWithPackagePartNum. The
        ''' modifier, coverage and additional-interest link rows each carry their own
        ''' packagepart_num column, which is separate from this one.
        ''' </summary>
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer
        ''' <summary>
        ''' The column name motor_turbo_engine and the data member name MotorTurboEngine are given
        ''' in separate attributes. Renaming one leaves the other as it was, and the same holds for
        ''' every field below.
        ''' </summary>
        <DataField("motor_turbo_engine")> _
        <DataMember(Name:="MotorTurboEngine", EmitDefaultValue:=False)> _
        Protected m_MotorTurboEngine As Boolean
        <DataField("motor_modifications_alterations")> _
        <DataMember(Name:="MotorModificationsAlterations", EmitDefaultValue:=False)> _
        Protected m_MotorModificationsAlterations As Boolean
        ''' <summary>
        ''' A plain Integer. The setter passes any value straight to SetFieldValue, with no range
        ''' check, so negative counts are not stopped by this class.
        ''' </summary>
        <DataField("prior_months_with_company")> _
        <DataMember(Name:="PriorMonthsWithCompany", EmitDefaultValue:=False)> _
        Protected m_PriorMonthsWithCompany As Integer
        <DataField("extra_hazardous")> _
        <DataMember(Name:="ExtraHazardous", EmitDefaultValue:=False)> _
        Protected m_ExtraHazardous As Boolean
        ''' <summary>
        ''' Starts as String.Empty rather than Nothing. The three serialization callbacks at the end
        ''' of the class bring it back to String.Empty after a write or a read, and Nothing is put
        ''' here only for the span of a write.
        ''' </summary>
        <DataField("damage_remarks")> _
        <DataMember(Name:="DamageRemarks", EmitDefaultValue:=False)> _
        Protected m_DamageRemarks As String = String.Empty
        ''' <summary>
        ''' Maps to motorcycle_loss_free_disc, a different column from loss_free_disc behind
        ''' m_LossFreeDiscount. The two flags have their own properties and are set separately.
        ''' </summary>
        <DataField("motorcycle_loss_free_disc")> _
        <DataMember(Name:="MotorcycleLossFreeDiscount", EmitDefaultValue:=False)> _
        Protected m_MotorcycleLossFreeDiscount As Boolean
        ''' <summary>
        ''' Unlike the string fields, the InsDateTime fields have no initializer here. Each callback
        ''' checks this field together with m_EffectiveDate and m_PurchasedDate, so those three
        ''' lists must match.
        ''' </summary>
        <DataField("motor_proof_rec_date")> _
        <DataMember(Name:="MotorProofReceivedDate", EmitDefaultValue:=False)> _
        Protected m_MotorProofReceivedDate As InsDateTime
        ''' <summary>
        ''' Has no DataField, unlike the other scalar members, so it is not tied to a table column
        ''' and travels only as a data member.
        ''' </summary>
        <DataMember(Name:="CoverageListViewPosition", EmitDefaultValue:=False)> _
        Protected m_CoverageListViewPosition As Integer
        ''' <summary>
        ''' An id held as a plain Integer rather than an IdValue, so there is no object to create on
        ''' read, as there is for UnitNum.
        ''' </summary>
        <DataField("license_state_id")> _
        <DataMember(Name:="LicenseStateId", EmitDefaultValue:=False)> _
        Protected m_LicenseStateId As Integer
        ''' <summary>
        ''' Independent of the DaysLapsed and PriorMonthsWithCompany values. Nothing in this class
        ''' sets or clears this flag based on them.
        ''' </summary>
        <DataField("prior_insurance_disc")> _
        <DataMember(Name:="PriorInsuranceDiscount", EmitDefaultValue:=False)> _
        Protected m_PriorInsuranceDiscount As Boolean
        <DataField("motor_locked")> _
        <DataMember(Name:="MotorLocked", EmitDefaultValue:=False)> _
        Protected m_MotorLocked As Boolean
        <DataField("unacceptable_risk")> _
        <DataMember(Name:="UnacceptableRisk", EmitDefaultValue:=False)> _
        Protected m_UnacceptableRisk As Boolean
        <DataField("days_lapsed")> _
        <DataMember(Name:="DaysLapsed", EmitDefaultValue:=False)> _
        Protected m_DaysLapsed As Integer
        <DataField("motor_recons_rebuilt_home")> _
        <DataMember(Name:="MotorReconstructedRebuiltOrHomemade", EmitDefaultValue:=False)> _
        Protected m_MotorReconstructedRebuiltOrHomemade As Boolean
        ''' <summary>
        ''' An integer type id kept beside the Short value in m_CC. They are set through separate
        ''' properties, and nothing here checks one against the other.
        ''' </summary>
        <DataField("cctype_id")> _
        <DataMember(Name:="CCType", EmitDefaultValue:=False)> _
        Protected m_CCType As Integer
        ''' <summary>
        ''' Short holds -32768 to 32767. A value such as 1800 fits, but 40000 cannot be stored.
        ''' </summary>
        <DataField("cc")> _
        <DataMember(Name:="CC", EmitDefaultValue:=False)> _
        Protected m_CC As Short
        ''' <summary>
        ''' One of the three InsDateTime fields that the serialization callbacks switch between
        ''' empty and nothing.
        ''' </summary>
        <DataField("eff_date")> _
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime
        <DataField("class_code")> _
        <DataMember(Name:="ClassCode", EmitDefaultValue:=False)> _
        Protected m_ClassCode As String = String.Empty
        ''' <summary>
        ''' Decimal, like the custom equipment amount and the three premium fields, so an amount
        ''' such as 12500.75 is held exactly, with no binary rounding.
        ''' </summary>
        <DataField("cost_new")> _
        <DataMember(Name:="CostNew", EmitDefaultValue:=False)> _
        Protected m_CostNew As Decimal
        <DataField("cust_equip")> _
        <DataMember(Name:="CustomEquipmentAmount", EmitDefaultValue:=False)> _
        Protected m_CustomEquipmentAmount As Decimal
        ''' <summary>
        ''' A plain Integer with no range check.
        ''' </summary>
        <DataField("cylinders")> _
        <DataMember(Name:="Cylinders", EmitDefaultValue:=False)> _
        Protected m_Cylinders As Integer
        <DataField("damage")> _
        <DataMember(Name:="Damage", EmitDefaultValue:=False)> _
        Protected m_Damage As Boolean
        <DataField("license")> _
        <DataMember(Name:="LicensePlateNumber", EmitDefaultValue:=False)> _
        Protected m_LicensePlateNumber As String = String.Empty
        <DataField("loss_free_disc")> _
        <DataMember(Name:="LossFreeDiscount", EmitDefaultValue:=False)> _
        Protected m_LossFreeDiscount As Boolean
        <DataField("make")> _
        <DataMember(Name:="Make", EmitDefaultValue:=False)> _
        Protected m_Make As String = String.Empty
        <DataField("model")> _
        <DataMember(Name:="Model", EmitDefaultValue:=False)> _
        Protected m_Model As String = String.Empty
        <DataField("multi_car")> _
        <DataMember(Name:="MultiCar", EmitDefaultValue:=False)> _
        Protected m_MultiCar As Boolean
        ''' <summary>
        ''' The three occasional fields map to columns spelled occassional_1_num through
        ''' occassional_3_num, while the data members use Occasional1Num through Occasional3Num.
        ''' Each spelling is matched by its own attribute, so changing either one changes which
        ''' column or element the value binds to.
        ''' </summary>
        <DataField("occassional_1_num")> _
        <DataMember(Name:="Occasional1Num", EmitDefaultValue:=False)> _
        Protected m_Occasional1Num As IdValue
        <DataField("occassional_2_num")> _
        <DataMember(Name:="Occasional2Num", EmitDefaultValue:=False)> _
        Protected m_Occasional2Num As IdValue
        <DataField("occassional_3_num")> _
        <DataMember(Name:="Occasional3Num", EmitDefaultValue:=False)> _
        Protected m_Occasional3Num As IdValue
        ''' <summary>
        ''' A plain Integer count stored as given.
        ''' </summary>
        <DataField("points")> _
        <DataMember(Name:="Points", EmitDefaultValue:=False)> _
        Protected m_Points As Integer
        ''' <summary>
        ''' This field and the two premium fields that follow are plain stored Decimals. No property
        ''' in this class computes one from another, so each must be set on its own.
        ''' </summary>
        <DataField("premium_chg_written")> _
        <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumChangeWritten As Decimal
        <DataField("premium_fullterm")> _
        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)> _
        Protected m_PremiumFullterm As Decimal
        <DataField("premium_written")> _
        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumWritten As Decimal
        ''' <summary>
        ''' An IdValue like the occasional numbers. Its getter returns the field as it is and never
        ''' creates a value.
        ''' </summary>
        <DataField("principal_driver_num")> _
        <DataMember(Name:="PrincipalDriverNum", EmitDefaultValue:=False)> _
        Protected m_PrincipalDriverNum As IdValue
        <DataField("purchased_date")> _
        <DataMember(Name:="PurchasedDate", EmitDefaultValue:=False)> _
        Protected m_PurchasedDate As InsDateTime
        <DataField("symbol")> _
        <DataMember(Name:="Symbol", EmitDefaultValue:=False)> _
        Protected m_Symbol As Integer
        ''' <summary>
        ''' Backs TerritoryNum for IPDetObjWithTerritoryNum. The same interface takes
        ''' TerritoryAddress, which comes from the garage, but no code in this class derives this
        ''' number from that address.
        ''' </summary>
        <DataField("territory_num")> _
        <DataMember(Name:="TerritoryNum", EmitDefaultValue:=False)> _
        Protected m_TerritoryNum As Integer
        ''' <summary>
        ''' An id held as a plain Integer, like LicenseStateId and CCType.
        ''' </summary>
        <DataField("vehicleusetype_id")> _
        <DataMember(Name:="VehicleUseTypeId", EmitDefaultValue:=False)> _
        Protected m_VehicleUseTypeId As Integer
        <DataField("vin")> _
        <DataMember(Name:="Vin", EmitDefaultValue:=False)> _
        Protected m_Vin As String = String.Empty
        <DataField("year")> _
        <DataMember(Name:="Year", EmitDefaultValue:=False)> _
        Protected m_Year As Integer
        ''' <summary>
        ''' Maps to added_policyimage_num, which sits next to the policyimage_num key column of the
        ''' same row. This field and m_DeletedImageNum back the IPDetObjWithAddedDeletedImageNum
        ''' interface.
        ''' </summary>
        <DataField("added_policyimage_num")> _
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> _
        Protected m_AddedImageNum As Integer
        ''' <summary>
        ''' Maps to deleted_policyimage_num. Zero is the Integer default and is what the property
        ''' returns until a value is set.
        ''' </summary>
        <DataField("deleted_policyimage_num")> _
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> _
        Protected m_DeletedImageNum As Integer
        ''' <summary>
        ''' Has no DataField. The garage is registered as a child in Children rather than mapped as
        ''' a column of this table.
        ''' </summary>
        <DataMember(Name:="GaragingAddress", EmitDefaultValue:=False)> _
        Protected m_GaragingAddress As MotorcycleGarage


#End Region
#Region "Parent Reference Relationships"


#End Region

#Region " Interface Method(s) "
        ''' <summary>
        ''' Returns "MotorcycleNum", the data member name that UnitNum reports to SetFieldValue, not
        ''' the name of the UnitNum property itself.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName

            Return "MotorcycleNum"

        End Function

        ''' <summary>
        ''' Matches the DataField column of m_MotorcycleNum and the motorcycle_num key column used
        ''' by DataTable and by the three link tables below.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName

            Return "motorcycle_num"

        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Implements IPDetObjWithCoverages by passing the coverage collection to the shared helper
        ''' on InsObjectBase. It reads the same list that the MotorcycleCoverageLink attribute and
        ''' the Children map expose.
        ''' </summary>
        Public Function GetCoverageCodeIds() As Integer() Implements Interfaces.IPDetObjWithCoverages.GetCoverageCodeIds
            ' Reads through the Coverages property, which creates an empty collection when none
            ' exists, so the helper never receives Nothing from here.
            Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
        End Function

#End Region

#Region " Object Property Definition(s) "

        ' Declare public properties 

        Public Property Applied() As Boolean Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages.Applied
            Get
                ' Reads the field behind the CoverageDefaultPlanApplied data member and the
                ' coverage_default_plan_applied column.
                Return m_CoverageDefaultPlanApplied
            End Get
            Set(ByVal value As Boolean)
                ' Backs the interface's Applied property. The change name is the data member name
                ' "CoverageDefaultPlanApplied", not "Applied".
                Me.SetFieldValue(Of Boolean)(m_CoverageDefaultPlanApplied, value, "CoverageDefaultPlanApplied", True)
            End Set
        End Property
        ''' <summary>
        ''' The only Overridable property in the class, so a derived type can replace how the unit
        ''' number is read or stored.
        ''' </summary>
        Public Overridable Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Created on first read, so UnitNum never returns Nothing. The change name passed
                ' to SetFieldValue is the data member name "MotorcycleNum", not the property name.
                If m_MotorcycleNum Is Nothing Then m_MotorcycleNum = New IdValue
                Return m_MotorcycleNum
            End Get
            Set(ByVal value As IdValue)
                ' If the field holds Nothing after this call, the next read of UnitNum puts a new
                ' IdValue in its place.
                Me.SetFieldValue(Of IdValue)(m_MotorcycleNum, value, "MotorcycleNum", True)
            End Set
        End Property
        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                ' Like every scalar setter here, it passes its data member name and True as the
                ' last argument to SetFieldValue. The collection and garage setters pass False.
                Me.SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property
        Public Property MotorTurboEngine() As Boolean
            Get
                Return m_MotorTurboEngine
            End Get
            Set(ByVal value As Boolean)
                ' The name string must match the property's DataMember name exactly. Here that is
                ' MotorTurboEngine, spelled out by hand.
                Me.SetFieldValue(Of Boolean)(m_MotorTurboEngine, value, "MotorTurboEngine", True)
            End Set
        End Property
        Public Property MotorModificationsAlterations() As Boolean
            Get
                Return m_MotorModificationsAlterations
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MotorModificationsAlterations, value, "MotorModificationsAlterations", True)
            End Set
        End Property
        Public Property PriorMonthsWithCompany() As Integer
            Get
                Return m_PriorMonthsWithCompany
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PriorMonthsWithCompany, value, "PriorMonthsWithCompany", True)
            End Set
        End Property
        Public Property ExtraHazardous() As Boolean
            Get
                Return m_ExtraHazardous
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_ExtraHazardous, value, "ExtraHazardous", True)
            End Set
        End Property
        Public Property DamageRemarks() As String
            Get
                Return m_DamageRemarks
            End Get
            Set(ByVal value As String)
                ' If this leaves the field Nothing, DamageRemarks reads as Nothing until one of
                ' the serialization callbacks turns it back into String.Empty.
                Me.SetFieldValue(Of String)(m_DamageRemarks, value, "DamageRemarks", True)
            End Set
        End Property
        Public Property MotorcycleLossFreeDiscount() As Boolean
            Get
                Return m_MotorcycleLossFreeDiscount
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MotorcycleLossFreeDiscount, value, "MotorcycleLossFreeDiscount", True)
            End Set
        End Property
        Public Property MotorProofReceivedDate() As InsDateTime
            Get
                Return m_MotorProofReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Replaces the held InsDateTime through SetFieldValue. The callbacks later call
                ' IsEmpty, IsNothing, SetToNothing and SetToEmpty on whatever value is held here.
                Me.SetFieldValue(Of InsDateTime)(m_MotorProofReceivedDate, value, "MotorProofReceivedDate", True)
            End Set
        End Property
        ''' <summary>
        ''' Uses the shorter Set(value As Integer) form, which Visual Basic treats as ByVal, so it
        ''' behaves the same as the other setters.
        ''' </summary>
        Public Property CoverageListViewPosition() As Integer

            Get
                Return m_CoverageListViewPosition
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_CoverageListViewPosition, value, "CoverageListViewPosition", True)
            End Set
        End Property
        Public Property LicenseStateId() As Integer
            Get
                Return m_LicenseStateId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_LicenseStateId, value, "LicenseStateId", True)
            End Set
        End Property
        Public Property PriorInsuranceDiscount() As Boolean
            Get
                Return m_PriorInsuranceDiscount
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_PriorInsuranceDiscount, value, "PriorInsuranceDiscount", True)
            End Set
        End Property
        Public Property MotorLocked() As Boolean
            Get
                Return m_MotorLocked
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MotorLocked, value, "MotorLocked", True)
            End Set
        End Property
        Public Property UnacceptableRisk() As Boolean
            Get
                Return m_UnacceptableRisk
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_UnacceptableRisk, value, "UnacceptableRisk", True)
            End Set
        End Property
        Public Property DaysLapsed() As Integer
            Get
                Return m_DaysLapsed
            End Get
            Set(ByVal value As Integer)
                ' The property for the DaysLapsed member, passing any Integer unchanged to
                ' SetFieldValue.
                Me.SetFieldValue(Of Integer)(m_DaysLapsed, value, "DaysLapsed", True)
            End Set
        End Property
        Public Property MotorReconstructedRebuiltOrHomemade() As Boolean
            Get
                Return m_MotorReconstructedRebuiltOrHomemade
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MotorReconstructedRebuiltOrHomemade, value, "MotorReconstructedRebuiltOrHomemade", True)
            End Set
        End Property
        Public Property CCType() As Integer
            Get
                Return m_CCType
            End Get
            Set(ByVal value As Integer)
                ' Sets only the type id. CC keeps its own value and is not touched by this setter.
                Me.SetFieldValue(Of Integer)(m_CCType, value, "CCType", True)
            End Set
        End Property
        Public Property CC() As Short
            Get
                Return m_CC
            End Get
            Set(ByVal value As Short)
                ' The setter takes a Short, so a caller with an Integer must convert it first.
                ' CShort(1800) works, while CShort(40000) throws OverflowException before this
                ' setter runs.
                Me.SetFieldValue(Of Short)(m_CC, value, "CC", True)
            End Set
        End Property
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property
        Public Property ClassCode() As String
            Get
                Return m_ClassCode
            End Get
            Set(ByVal value As String)
                ' ClassCode is one of the six strings that the callbacks turn to Nothing before
                ' writing and back to String.Empty afterwards.
                Me.SetFieldValue(Of String)(m_ClassCode, value, "ClassCode", True)
            End Set
        End Property
        Public Property CostNew() As Decimal
            Get
                Return m_CostNew
            End Get
            Set(ByVal value As Decimal)
                ' No rounding or sign check is applied. The Decimal is stored exactly as passed.
                Me.SetFieldValue(Of Decimal)(m_CostNew, value, "CostNew", True)
            End Set
        End Property
        Public Property CustomEquipmentAmount() As Decimal
            Get
                Return m_CustomEquipmentAmount
            End Get
            Set(ByVal value As Decimal)
                ' Stored separately from CostNew. Nothing here adds the two amounts together.
                Me.SetFieldValue(Of Decimal)(m_CustomEquipmentAmount, value, "CustomEquipmentAmount", True)
            End Set
        End Property
        Public Property Cylinders() As Integer
            Get
                Return m_Cylinders
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_Cylinders, value, "Cylinders", True)
            End Set
        End Property
        Public Property Damage() As Boolean
            Get
                Return m_Damage
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Damage, value, "Damage", True)
            End Set
        End Property
        Public Property LicensePlateNumber() As String
            Get
                Return m_LicensePlateNumber
            End Get
            Set(ByVal value As String)
                ' A plate of only spaces is kept on this instance when set. During a write it is
                ' changed to Nothing, so afterwards it reads back as String.Empty.
                Me.SetFieldValue(Of String)(m_LicensePlateNumber, value, "LicensePlateNumber", True)
            End Set
        End Property
        Public Property LossFreeDiscount() As Boolean
            Get
                Return m_LossFreeDiscount
            End Get
            Set(ByVal value As Boolean)
                ' Sets the loss_free_disc flag only. MotorcycleLossFreeDiscount is a separate
                ' property with its own column.
                Me.SetFieldValue(Of Boolean)(m_LossFreeDiscount, value, "LossFreeDiscount", True)
            End Set
        End Property
        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                ' Make, Model and Vin are stored as given. No trimming or case change happens
                ' here; only the serialization callbacks touch blank values.
                Me.SetFieldValue(Of String)(m_Make, value, "Make", True)
            End Set
        End Property
        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_Model, value, "Model", True)
            End Set
        End Property
        Public Property MultiCar() As Boolean
            Get
                Return m_MultiCar
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MultiCar, value, "MultiCar", True)
            End Set
        End Property
        ''' <summary>
        ''' Unlike UnitNum, the occasional and principal driver getters never create a value, so
        ''' they can return Nothing.
        ''' </summary>
        Public Property Occasional1Num() As IdValue
            Get
                Return m_Occasional1Num
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_Occasional1Num, value, "Occasional1Num", True)
            End Set
        End Property
        Public Property Occasional2Num() As IdValue
            Get
                Return m_Occasional2Num
            End Get
            Set(ByVal value As IdValue)
                ' Like Occasional1Num and Occasional3Num, this setter can leave Nothing in place,
                ' and the getter then returns Nothing.
                Me.SetFieldValue(Of IdValue)(m_Occasional2Num, value, "Occasional2Num", True)
            End Set
        End Property
        Public Property Occasional3Num() As IdValue
            Get
                Return m_Occasional3Num
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_Occasional3Num, value, "Occasional3Num", True)
            End Set
        End Property
        Public Property Points() As Integer
            Get
                Return m_Points
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_Points, value, "Points", True)
            End Set
        End Property
        Public Property PremiumChangeWritten() As Decimal
            Get
                Return m_PremiumChangeWritten
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
            End Set
        End Property
        Public Property PremiumFullterm() As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumFullterm, value, "PremiumFullterm", True)
            End Set
        End Property
        Public Property PremiumWritten() As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumWritten, value, "PremiumWritten", True)
            End Set
        End Property
        Public Property PrincipalDriverNum() As IdValue
            Get
                Return m_PrincipalDriverNum
            End Get
            Set(ByVal value As IdValue)
                ' The driver number is an IdValue held as given. Its getter has no create-on-read
                ' step like the one in UnitNum.
                Me.SetFieldValue(Of IdValue)(m_PrincipalDriverNum, value, "PrincipalDriverNum", True)
            End Set
        End Property
        Public Property PurchasedDate() As InsDateTime
            Get
                Return m_PurchasedDate
            End Get
            Set(ByVal value As InsDateTime)
                ' PurchasedDate is one of the three dates reset by every serialization callback.
                Me.SetFieldValue(Of InsDateTime)(m_PurchasedDate, value, "PurchasedDate", True)
            End Set
        End Property
        Public Property Symbol() As Integer
            Get
                Return m_Symbol
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_Symbol, value, "Symbol", True)
            End Set
        End Property
        Public Property TerritoryNum() As Integer
            Get
                Return m_TerritoryNum
            End Get
            Set(ByVal value As Integer)
                ' The territory number is set directly. The territory address that the same
                ' interface uses comes from GaragingAddress instead.
                Me.SetFieldValue(Of Integer)(m_TerritoryNum, value, "TerritoryNum", True)
            End Set
        End Property
        Public Property VehicleUseTypeId() As Integer
            Get
                Return m_VehicleUseTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_VehicleUseTypeId, value, "VehicleUseTypeId", True)
            End Set
        End Property
        Public Property Vin() As String
            Get
                Return m_Vin
            End Get
            Set(ByVal value As String)
                ' The VIN is stored without any format or length check in this class.
                Me.SetFieldValue(Of String)(m_Vin, value, "Vin", True)
            End Set
        End Property
        Public Property Year() As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                ' A plain Integer with no range check, so a model year such as 2019 is stored just
                ' as given.
                Me.SetFieldValue(Of Integer)(m_Year, value, "Year", True)
            End Set
        End Property


        ''' <summary>
        ''' Has no LinkTable attribute, unlike Modifiers, Coverages and AdditionalInterests, yet it
        ''' is still registered in the Children map.
        ''' </summary>
        Public Property ExcessLimits() As Objects.InsCollection(Of ExcessLimit)
            Get
                ' Collection getters create an empty collection on first read, so callers can add
                ' items without a null check.
                If m_ExcessLimits Is Nothing Then m_ExcessLimits = New InsCollection(Of ExcessLimit)
                Return m_ExcessLimits
            End Get
            Set(ByVal value As Objects.InsCollection(Of ExcessLimit))
                ' Passes False as the last argument, like every collection and garage setter here,
                ' while the scalar setters pass True.
                Me.SetFieldValue(Of InsCollection(Of ExcessLimit))(m_ExcessLimits, value, "ExcessLimits", False)
            End Set
        End Property
        ''' <summary>
        ''' Implements AddedImageNum for IPDetObjWithAddedDeletedImageNum, using the
        ''' added_policyimage_num column.
        ''' </summary>
        Public Property AddedImageNum() As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property
        ''' <summary>
        ''' Implements DeletedImageNum for the same interface. It pairs with AddedImageNum, but
        ''' nothing here checks one against the other.
        ''' </summary>
        Public Property DeletedImageNum() As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property
        ''' <summary>
        ''' Each link table keys on policy_id, policyimage_num and motorcycle_num plus the linked
        ''' item's own number. The second array lists the extra columns carried on the link row.
        ''' </summary>
        <LinkTable("MotorcycleModifierLink", New String() {"policy_id", "policyimage_num", "motorcycle_num", "modifier_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
        Public Property Modifiers() As Objects.InsCollection(Of Modifier) Implements Interfaces.IPDetObjWithModifiers.Modifiers
            Get
                ' Creates the empty collection on first read, so IPDetObjWithModifiers callers
                ' always receive a collection they can add to.
                If m_Modifiers Is Nothing Then m_Modifiers = New InsCollection(Of Modifier)
                Return m_Modifiers
            End Get
            Set(ByVal value As Objects.InsCollection(Of Modifier))
                ' The change name Modifiers is both the DataMember name of m_Modifiers and the key
                ' under which Children registers this collection.
                Me.SetFieldValue(Of InsCollection(Of Modifier))(m_Modifiers, value, "Modifiers", False)
            End Set
        End Property
        ''' <summary>
        ''' In this key list coverage_num comes before motorcycle_num, which is a different order
        ''' from the modifier and additional-interest links.
        ''' </summary>
        <LinkTable("MotorcycleCoverageLink", New String() {"policy_id", "policyimage_num", "coverage_num", "motorcycle_num"}, New String() {"detailstatuscode_id", "coveragecode_id", "subcoveragecode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> _
        <CoverageExposure(New CoverageExposureID() {CoverageExposureID.CoveredMotorcycle})> _
        Public Property Coverages() As Objects.InsCollection(Of Coverage) Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages.Coverages
            Get
                ' GetCoverageCodeIds reads through this getter, so calling it also creates the
                ' empty collection if none existed yet.
                If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)
                Return m_Coverages
            End Get
            Set(ByVal value As Objects.InsCollection(Of Coverage))
                ' Implements the Coverages member of ICoverageDefaultPlanRiskWithCoverages, and
                ' the same getter serves IPDetObjWithCoverages through GetCoverageCodeIds.
                Me.SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, value, "Coverages", False)
            End Set
        End Property
        ''' <summary>
        ''' Not tied to any interface in the Implements list, unlike Modifiers and Coverages, so it
        ''' is reached through this class or through the Children map.
        ''' </summary>
        <LinkTable("MotorcycleAdditionalInterestLink", _
            New String() {"policy_id", "policyimage_num", "motorcycle_num", "additionalinterest_num"}, _
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> _
        Public Property AdditionalInterests() As Objects.InsCollection(Of AdditionalInterest)
            Get
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
                Return m_AdditionalInterests
            End Get
            Set(ByVal value As Objects.InsCollection(Of AdditionalInterest))
                ' Passes False, like the other child setters. Children uses this setter when it
                ' assigns the collection by name.
                Me.SetFieldValue(Of InsCollection(Of AdditionalInterest))(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property

        ''' <summary>
        ''' A single child object, not a collection. It is the only child property whose getter can
        ''' return Nothing.
        ''' </summary>
        Public Property GaragingAddress() As MotorcycleGarage
            Get
                ' Unlike the collections, nothing is created on read, so this returns Nothing
                ' until a garage is assigned.
                Return m_GaragingAddress
            End Get
            Set(ByVal value As MotorcycleGarage)
                ' Assigning Nothing here makes TerritoryAddress return Nothing on its next read.
                Me.SetFieldValue(Of MotorcycleGarage)(m_GaragingAddress, value, "GaragingAddress", False)
            End Set
        End Property

        ''' <summary>
        ''' Implements the TerritoryAddress interface.
        ''' </summary>
        Private ReadOnly Property TerritoryAddress() As Address Implements Interfaces.IPDetObjWithTerritoryNum.TerritoryAddress
            Get
                ' Starts as Nothing so that the missing-garage case falls through to the Return
                ' with no else branch.
                Dim result As Address = Nothing
                ' GaragingAddress is optional. When no garage is set, the territory address is
                ' Nothing rather than an empty address.
                If Not GaragingAddress Is Nothing Then result = GaragingAddress.Address
                ' When a garage is set, this is the garage's own Address property, returned as
                ' that property gives it.
                Return result
            End Get
        End Property

        ''' <summary>
        ''' Has no LinkTable attribute. ScheduledItem is one of the four KnownType entries placed on
        ''' the class.
        ''' </summary>
        Public Property ScheduledItems() As Objects.InsCollection(Of ScheduledItem)
            Get
                If m_ScheduledItems Is Nothing Then m_ScheduledItems = New InsCollection(Of ScheduledItem)
                Return m_ScheduledItems
            End Get
            Set(ByVal value As Objects.InsCollection(Of ScheduledItem))
                ' Passes False and the name ScheduledItems, the same key used when Children
                ' registers this collection.
                Me.SetFieldValue(Of InsCollection(Of ScheduledItem))(m_ScheduledItems, value, "ScheduledItems", False)
            End Set
        End Property

#End Region
#Region " Standard Property(s) "


#End Region
#Region " Child Relationship(s) "

        ''' <summary>
        ''' Not serialized, so a deserialized copy starts with Nothing here and builds the map again
        ''' on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of Motorcycle)
        ''' <summary>
        ''' The five collection fields carry DataMember but no DataField, so none of them maps to a
        ''' column of the Motorcycle table itself.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As Objects.InsCollection(Of AdditionalInterest)
        ''' <summary>
        ''' The backing field for Coverages. It stays Nothing until the getter, a setter or
        ''' deserialization fills it.
        ''' </summary>
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As Objects.InsCollection(Of Coverage)
        ''' <summary>
        ''' The backing field for ExcessLimits. It is created only on first read of the property.
        ''' </summary>
        <DataMember(Name:="ExcessLimits", EmitDefaultValue:=False)>
        Protected m_ExcessLimits As Objects.InsCollection(Of ExcessLimit)
        ''' <summary>
        ''' The backing field for Modifiers. A payload without a Modifiers element leaves it Nothing
        ''' until the getter creates one.
        ''' </summary>
        <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
        Protected m_Modifiers As Objects.InsCollection(Of Modifier)
        ''' <summary>
        ''' The backing field for ScheduledItems, filled the same lazy way as the other collections.
        ''' </summary>
        <DataMember(Name:="ScheduledItems", EmitDefaultValue:=False)>
        Protected m_ScheduledItems As Objects.InsCollection(Of ScheduledItem)

        ''' <summary>
        '''  Extends the children of <see cref="InsObject" />
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance on first read and then reused. It wraps the base class
                ' children, then registers each child property with a getter and a setter. A child
                ' property added to this class must also be registered here to be reachable
                ' through Children.
                If (m_Children Is Nothing) Then
                    ' Passing MyBase.Children first keeps the children already registered by the
                    ' base class alongside the six added below.
                    m_Children = New Children(Of Motorcycle)(MyBase.Children)
                    ' Each getter lambda goes through the public property, so a read through
                    ' Children also creates the empty collection, and each setter lambda goes
                    ' through SetFieldValue.
                    m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                    m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    ' GaragingAddress is a single object, not a collection, and it may be Nothing.
                    m_Children.Add(Of MotorcycleGarage)("GaragingAddress", Function(x) x.GaragingAddress, Sub(x, y) x.GaragingAddress = y)
                    ' ScheduledItems and ExcessLimits are registered here even though they have no
                    ' link table attribute.
                    m_Children.Add(Of InsCollection(Of ScheduledItem))("ScheduledItems", Function(x) x.ScheduledItems, Sub(x, y) x.ScheduledItems = y)
                    ' The six names used here match the DataMember names of the child fields.
                    m_Children.Add(Of InsCollection(Of ExcessLimit))("ExcessLimits", Function(x) x.ExcessLimits, Sub(x, y) x.ExcessLimits = y)
                End If
                ' Returns the cached map. Later reads of Children on the same instance skip the
                ' registration block.
                Return m_Children
            End Get
        End Property

#End Region
#Region " Serialization Method(s) "

        ''' <summary>
        ''' Runs just before the data contract writer reads the fields. Blank or whitespace-only
        ''' strings become Nothing, so EmitDefaultValue:=False leaves them out of the payload
        ''' instead of writing empty elements. A value such as "   " is therefore sent as absent,
        ''' not as spaces.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' String.IsNullOrWhiteSpace is True for Nothing, an empty string and text made only of
            ' spaces or tabs. So "" and "   " both become Nothing here, while " A " is kept with
            ' its spaces.
            If String.IsNullOrWhiteSpace(m_DamageRemarks) Then m_DamageRemarks = Nothing
            If String.IsNullOrWhiteSpace(m_ClassCode) Then m_ClassCode = Nothing
            If String.IsNullOrWhiteSpace(m_LicensePlateNumber) Then m_LicensePlateNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing

            ' The three dates follow the same rule. An empty InsDateTime is switched to its
            ' nothing state so it is also left out when written.
            If m_MotorProofReceivedDate.IsEmpty Then m_MotorProofReceivedDate.SetToNothing()
            ' Applies the same empty-to-nothing switch to the effective date.
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            ' Applies the same switch to the purchased date, the last of the three date fields.
            If m_PurchasedDate.IsEmpty Then m_PurchasedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and puts this live instance back into the state the rest of the code
        ''' expects: every string non-null and every date empty rather than nothing. Without it, the
        ''' sender would read Nothing from properties such as Make after a write. A whitespace-only
        ''' value that was cleared before writing comes back as String.Empty, not as its old spaces.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Nothing here means the field was blank before the write or was set to Nothing by a
            ' caller. In either case it becomes String.Empty.
            If m_DamageRemarks Is Nothing Then m_DamageRemarks = String.Empty
            If m_ClassCode Is Nothing Then m_ClassCode = String.Empty
            If m_LicensePlateNumber Is Nothing Then m_LicensePlateNumber = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty

            ' Reverses the SetToNothing calls made before the write, so the sender again sees
            ' empty dates.
            If m_MotorProofReceivedDate.IsNothing Then m_MotorProofReceivedDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_PurchasedDate.IsNothing Then m_PurchasedDate.SetToEmpty()
        End Sub


        ''' <summary>
        ''' The data contract serializer does not run constructors or field initializers, and
        ''' members left out of the payload stay at their default. This restores the String.Empty
        ''' starting values and the empty dates, so a received object matches one built with New.
        ''' When a string or date field is added, keep this list, the one in OnSerializedMethod and
        ''' the one in OnSerializingMethod in step.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A payload with no DamageRemarks element leaves the field Nothing, because the
            ' String.Empty initializer did not run. This line puts String.Empty in its place.
            If m_DamageRemarks Is Nothing Then m_DamageRemarks = String.Empty
            If m_ClassCode Is Nothing Then m_ClassCode = String.Empty
            If m_LicensePlateNumber Is Nothing Then m_LicensePlateNumber = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            ' Vin is the last of the six strings. A string field not listed here stays Nothing
            ' after a read whenever its element was absent.
            If m_Vin Is Nothing Then m_Vin = String.Empty

            ' A date absent from the payload ends in the nothing state here and is switched to
            ' empty, as it would be on a new instance.
            If m_MotorProofReceivedDate.IsNothing Then m_MotorProofReceivedDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_PurchasedDate.IsNothing Then m_PurchasedDate.SetToEmpty()
        End Sub

#End Region
    End Class
End Namespace
