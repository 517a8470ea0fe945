' Carries the per-vehicle rating inputs for a policy image as a serializable data object bound to
' a database table. These are ages, a vehicle count, two decimal factors, driver record points and
' Boolean discount and surcharge flags, plus vehicle, package and assignment numbers. Each field
' except the display number has a DataField column name, and each has a DataMember wire name.
' Every setter passes its change to SetFieldValue under that DataMember name, and the three
' IdValue getters create an empty value on first read. The vehicle number also serves as the unit
' number for the unit-number interface members. There are no serialization callbacks, so fields
' are written as held, with default values omitted.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' DataTable ties the class to the VehicleRatingData table on the Connection_Company connection
    ''' and, after an empty argument, names policy_id, policyimage_num and vehicle_num. DataLoader
    ''' names the same connection and table. The class lists only IPDetObjWithPackageUnitNum, so the
    ''' IObjWithUnitNum, IObjWithParentUnitNum and IPDetObjWithDisplayNum members implemented below
    ''' reach it through that interface's inheritance.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "VehicleRatingData", "", "policy_id", "policyimage_num", "vehicle_num")>
    <DataLoader("Connection_Company", "VehicleRatingData")>
    Public Class VehicleRatingData
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackageUnitNum

        ''' <summary>The internal vehicle number assigned to the vehicle.</summary>
        <DataField("vehicle_num")>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Protected Shadows m_VehicleNum As IdValue

        ''' <summary>Sequence nbr of the PackagePart in package</summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected Shadows m_PackagePartNum As Integer 'NOTE: This is part of the PLN primary key for the table we are storing in.

        ''' <summary>
        ''' Starts as Nothing. PackageUnitNum's getter replaces that with an empty IdValue on first
        ''' read, so callers of the property never get Nothing.
        ''' </summary>
        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected Shadows m_PackageUnitNum As IdValue


        ''' <summary>
        ''' Follows the same lazy pattern as m_PackageUnitNum, through AssignmentNum's getter. It is
        ''' separate from m_AssignmentTypeId, which is a plain Integer.
        ''' </summary>
        <DataField("assignment_num")>
        <DataMember(Name:="AssignmentNum", EmitDefaultValue:=False)>
        Protected Shadows m_AssignmentNum As IdValue

        ''' <summary>Vehicle Age</summary>
        <DataField("vehicle_age")>
        <DataMember(Name:="VehicleAge", EmitDefaultValue:=False)>
        Protected Shadows m_VehicleAge As Integer

        ''' <summary>Vehicle Count</summary>
        <DataField("vehicle_count")>
        <DataMember(Name:="VehicleCount", EmitDefaultValue:=False)>
        Protected Shadows m_VehicleCount As Integer

        ''' <summary>Deviation Factor</summary>
        <DataField("deviation_factor")>
        <DataMember(Name:="DeviationFactor", EmitDefaultValue:=False)>
        Protected Shadows m_DeviationFactor As Decimal

        ''' <summary>PreferredRiskFactor</summary>
        <DataField("prc_factor")>
        <DataMember(Name:="PreferredRiskFactor", EmitDefaultValue:=False)>
        Protected Shadows m_PreferredRiskFactor As Decimal

        ''' <summary>Driver Age</summary>
        <DataField("driver_age")>
        <DataMember(Name:="DriverAge", EmitDefaultValue:=False)>
        Protected Shadows m_DriverAge As Integer

        ''' <summary>Assignment Type Id</summary>
        <DataField("assignmenttype_id")>
        <DataMember(Name:="AssignmentTypeId", EmitDefaultValue:=False)>
        Protected Shadows m_AssignmentTypeId As Integer

        ''' <summary>Package Credit Applies (True/False)</summary>
        <DataField("package_credit_applies")>
        <DataMember(Name:="PackageCreditApplies", EmitDefaultValue:=False)>
        Protected Shadows m_PackageCreditApplies As Boolean

        ''' <summary>Senior Low Mileage Applies (True/False)</summary>
        <DataField("senior_low_mileage_applies")>
        <DataMember(Name:="SeniorLowMileageApplies", EmitDefaultValue:=False)>
        Protected Shadows m_SeniorLowMileageApplies As Boolean

        ''' <summary>Senior Discount Applies (True/False)</summary>
        <DataField("senior_driver_discount_applies")>
        <DataMember(Name:="SeniorDiscountApplies", EmitDefaultValue:=False)>
        Protected Shadows m_SeniorDiscountApplies As Boolean

        ''' <summary>Safe Driver Applies (True/False)</summary>
        <DataField("safe_driver_applies")>
        <DataMember(Name:="SafeDriverApplies", EmitDefaultValue:=False)>
        Protected Shadows m_SafeDriverApplies As Boolean

        ''' <summary>MilitaryDiscount Applies (True/False)</summary>
        <DataField("military_discount_applies")>
        <DataMember(Name:="MilitaryDiscountApplies", EmitDefaultValue:=False)>
        Protected Shadows m_MilitaryDiscountApplies As Boolean

        ''' <summary>Accident Prevention Course Applies (True/False)</summary>
        <DataField("acc_prev_course_applies")>
        <DataMember(Name:="AccPrevCourseApplies", EmitDefaultValue:=False)>
        Protected Shadows m_AccPrevCourseApplies As Boolean

        ''' <summary>Student Away Applies (True/False)</summary>
        <DataField("student_away_applies")>
        <DataMember(Name:="StudentAwayApplies", EmitDefaultValue:=False)>
        Protected Shadows m_StudentAwayApplies As Boolean

        ''' <summary>Good Student Applies (True/False)</summary>
        <DataField("good_student_applies")>
        <DataMember(Name:="GoodStudentApplies", EmitDefaultValue:=False)>
        Protected Shadows m_GoodStudentApplies As Boolean

        ''' <summary>No Driver Training Surcharge Applies (True/False)</summary>
        <DataField("no_driver_training_surcharge_applies")>
        <DataMember(Name:="NoDriverTrainingSurchargeApplies", EmitDefaultValue:=False)>
        Protected Shadows m_NoDriverTrainingSurchargeApplies As Boolean

        ''' <summary>Driver Record Points</summary>
        <DataField("driver_record_points")>
        <DataMember(Name:="DriverRecordPoints", EmitDefaultValue:=False)>
        Protected Shadows m_DriverRecordPoints As Integer

        ''' <summary>Payplan Discount Applies (True/False)</summary>
        <DataField("payplan_discount_applies")>
        <DataMember(Name:="PayplanDiscountApplies", EmitDefaultValue:=False)>
        Protected Shadows m_PayplanDiscountApplies As Boolean

        ''' <summary>Youthful Surcharge Applies (True/False)</summary>
        <DataField("youthful_surcharge_applies")>
        <DataMember(Name:="YouthfulSurchargeApplies", EmitDefaultValue:=False)>
        Protected Shadows m_YouthfulSurchargeApplies As Boolean


        ''' <summary>
        ''' This field has DataMember but no DataField, so it travels with the serialized object
        ''' while the column mappings leave it out. It is reached only through DisplayNum, whose
        ''' interface name differs from the field's.
        ''' </summary>
        <DataMember(Name:="VehicleDisplayNum", EmitDefaultValue:=False)>
        Protected Shadows m_VehicleDisplayNum As Integer 'Added for the SR mod - This is not a database column, but we need to store the vehicle index for the initial Vehicle Symbol retrieve.

        ''' <summary>
        ''' These two functions report which property and which column hold the parent unit number,
        ''' and both point at the vehicle number. They are string literals, so they must be changed
        ''' together with m_VehicleNum's DataMember name "VehicleNum" and DataField "vehicle_num" if
        ''' either is renamed.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "VehicleNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "vehicle_num"
        End Function

        ''' <summary>
        ''' Reads nothing from parentDatas and changes no field when called.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' The internal vehicle number assigned to the policy.
        ''' </summary>
        Public Overridable Shadows Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' UnitNum has no field of its own. It is backed by m_VehicleNum, so the unit
                ' number and the vehicle number are one value, and the setter passes the change on
                ' under "VehicleNum". Being both Overridable and Shadows, it can be overridden by
                ' a subclass, while a caller holding the object as the base type still reaches the
                ' hidden base member.
                If m_VehicleNum Is Nothing Then
                    m_VehicleNum = New IdValue()
                End If
                Return m_VehicleNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Part num for package part, populated only if the vehicle resides in a package part - Part of the PLN (PackageLOB_Num) 
        ''' primary key for the table we are storing this class in.
        ''' </summary>
        Public Shadows Property PackagePartNum As Integer Implements [Interfaces].IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                ' Zero marks the unpopulated case, a vehicle outside any package part. With
                ' EmitDefaultValue:=False a zero is left out on write and reads back as zero.
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Identifier of the VehicleRisk_Coverage_Unit record if the packagepart_num is none zero ('C' or 'P') - not part of the table's keys.
        ''' </summary>
        Public Shadows Property PackageUnitNum As IdValue Implements [Interfaces].IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Like UnitNum, this getter never returns Nothing. The first read stores and
                ' returns an empty IdValue, and later reads return that same instance.
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Identifier of the Assignment record to which the premium will be credited to (not necessarily same LOBCode as vehicle's LOBCode)
        ''' </summary>
        Public Shadows Property AssignmentNum As IdValue
            Get
                ' Same lazy creation as PackageUnitNum. Changing this assignment number does not
                ' touch AssignmentTypeId; the two are kept apart.
                If m_AssignmentNum Is Nothing Then
                    m_AssignmentNum = New IdValue()
                End If
                Return m_AssignmentNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_AssignmentNum, value, "AssignmentNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The fields and these properties are declared Shadows, which hides any same-named members
        ''' of InsPolicyDetailTableObject. Code that holds this object through a base-class variable
        ''' reaches the base members, not these, so a value set through one is not seen through the
        ''' other.
        ''' </summary>
        Public Shadows Property VehicleAge As Integer
            Get
                Return m_VehicleAge
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_VehicleAge, value, "VehicleAge", True)
            End Set
        End Property

        ''' <summary>
        ''' Ages, counts and points are plain Integers. Zero is both their unset value and a value
        ''' EmitDefaultValue:=False leaves out on write, so an explicit zero cannot be told apart
        ''' from a missing one after a round trip.
        ''' </summary>
        Public Shadows Property VehicleCount As Integer
            Get
                Return m_VehicleCount
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_VehicleCount, value, "VehicleCount", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal factors default to 0D, which is likewise omitted on write and reads back as 0D.
        ''' No property applies any range or rounding before passing the value to SetFieldValue.
        ''' </summary>
        Public Shadows Property DeviationFactor As Decimal
            Get
                Return m_DeviationFactor
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_DeviationFactor, value, "DeviationFactor", True)
            End Set
        End Property

        Public Shadows Property PreferredRiskFactor As Decimal
            Get
                Return m_PreferredRiskFactor
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_PreferredRiskFactor, value, "PreferredRiskFactor", True)
            End Set
        End Property

        Public Shadows Property DriverAge As Integer
            Get
                Return m_DriverAge
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DriverAge, value, "DriverAge", True)
            End Set
        End Property

        ''' <summary>
        ''' Identifier of the Assignment record type to ...
        ''' </summary>
        Public Shadows Property AssignmentTypeId As Integer
            Get
                ' A plain Integer with no lazy creation. Its zero default is returned as held,
                ' unlike the IdValue-backed AssignmentNum.
                Return m_AssignmentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AssignmentTypeId, value, "AssignmentTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' False is the Boolean default, so with EmitDefaultValue:=False an unset or False flag is
        ''' left out of the serialized form and reads back as False. Only flags that are True appear
        ''' on the wire, and the value is unchanged by the round trip.
        ''' </summary>
        Public Shadows Property PackageCreditApplies As Boolean
            Get
                Return m_PackageCreditApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PackageCreditApplies, value, "PackageCreditApplies", True)
            End Set
        End Property

        Public Shadows Property SeniorLowMileageApplies As Boolean
            Get
                Return m_SeniorLowMileageApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SeniorLowMileageApplies, value, "SeniorLowMileageApplies", True)
            End Set
        End Property

        Public Shadows Property SeniorDiscountApplies As Boolean
            Get
                Return m_SeniorDiscountApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SeniorDiscountApplies, value, "SeniorDiscountApplies", True)
            End Set
        End Property

        Public Shadows Property SafeDriverApplies As Boolean
            Get
                Return m_SafeDriverApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SafeDriverApplies, value, "SafeDriverApplies", True)
            End Set
        End Property

        Public Shadows Property MilitaryDiscountApplies As Boolean
            Get
                Return m_MilitaryDiscountApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MilitaryDiscountApplies, value, "MilitaryDiscountApplies", True)
            End Set
        End Property

        Public Shadows Property AccPrevCourseApplies As Boolean
            Get
                Return m_AccPrevCourseApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AccPrevCourseApplies, value, "AccPrevCourseApplies", True)
            End Set
        End Property

        Public Shadows Property StudentAwayApplies As Boolean
            Get
                Return m_StudentAwayApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_StudentAwayApplies, value, "StudentAwayApplies", True)
            End Set
        End Property

        Public Shadows Property GoodStudentApplies As Boolean
            Get
                Return m_GoodStudentApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_GoodStudentApplies, value, "GoodStudentApplies", True)
            End Set
        End Property

        Public Shadows Property NoDriverTrainingSurchargeApplies As Boolean
            Get
                Return m_NoDriverTrainingSurchargeApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_NoDriverTrainingSurchargeApplies, value, "NoDriverTrainingSurchargeApplies", True)
            End Set
        End Property

        ''' <summary>
        ''' The property applies no range check. Any Integer, including a negative one, is handed to
        ''' SetFieldValue as given.
        ''' </summary>
        Public Shadows Property DriverRecordPoints As Integer
            Get
                Return m_DriverRecordPoints
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DriverRecordPoints, value, "DriverRecordPoints", True)
            End Set
        End Property

        Public Shadows Property PayplanDiscountApplies As Boolean
            Get
                Return m_PayplanDiscountApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PayplanDiscountApplies, value, "PayplanDiscountApplies", True)
            End Set
        End Property

        ''' <summary>
        ''' Follows the same Boolean pattern as the other flags, passing its DataMember name to
        ''' SetFieldValue.
        ''' </summary>
        Public Shadows Property YouthfulSurchargeApplies As Boolean
            Get
                Return m_YouthfulSurchargeApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_YouthfulSurchargeApplies, value, "YouthfulSurchargeApplies", True)
            End Set
        End Property


        ''' <summary>
        ''' DisplayNum is the interface's name for m_VehicleDisplayNum, so the setter passes
        ''' "VehicleDisplayNum", the DataMember name, rather than the property name. The field has
        ''' no DataField, yet setting it still goes through SetFieldValue like the column-backed
        ''' properties.
        ''' </summary>
        Public Shadows Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_VehicleDisplayNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_VehicleDisplayNum, value, "VehicleDisplayNum", True)
            End Set
        End Property

    End Class
End Namespace
