' Represents one accident or violation record as a persisted, serializable data object. Each
' protected field carries a DataField column name for storage and a DataMember name for
' data-contract serialization. Each public property reads its field directly and writes it through
' the inherited SetFieldValue helper. The unit-number interface is wired to the violation number
' rather than to the public UnitNum property, so generic code asking this object for its unit
' number gets ViolationNum and the violation_num column. Three serialization callbacks bracket
' each write and read: blank strings and empty dates are nulled before writing so they drop out of
' the output, restored afterwards, and restored again after reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Policy

    ''' <summary>
    ''' The DataTable attribute names the Violation table and lists policy_id, policyimage_num,
    ''' unit_num and violation_num. The last two match the DataField names on m_UnitNum and
    ''' m_ViolationNum, so renaming either column means changing both places. Members named for
    ''' IObjWithUnitNum can be implemented here only because IPDetObjWithUnitNum includes that
    ''' interface. Both Serializable and DataContract are applied, so the callback methods at the
    ''' end of the class are marked with the standard serialization callback attributes.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "Violation", "", "policy_id", "policyimage_num", "unit_num", "violation_num")> _
    Public Class AccidentViolation
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum
        Implements Interfaces.IPDetObjWithUnitNum
        Implements Interfaces.IPDetObjWithAddedDeletedImageNum


#Region " constructors and initialization "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Tells generic unit-number code which column identifies this object: violation_num, the
        ''' DataField of m_ViolationNum, not unit_num. The returned string must stay equal to that
        ''' DataField name, or lookups by column will miss.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String _
                Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            ' Must match the DataField attribute on m_ViolationNum exactly.
            Return "violation_num"
        End Function
        ''' <summary>
        ''' Returns the name of the private ViolationNum property, which is the member mapped to
        ''' IObjWithUnitNum.UnitNum. Renaming that property without updating this string breaks any
        ''' lookup that goes by property name.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String _
            Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            ' Must match the private property name below, including case.
            Return "ViolationNum"
        End Function

        ''' <summary>
        ''' Ignores the parent data it is given, so a call leaves UnitNum, LocationNum,
        ''' RvWatercraftNum and ViolationNum as they were. Those numbers change only through their
        ''' own setters or through serialization.
        ''' </summary>
        Public Sub SetParentNums(parentDatas As ParentData()) _
                Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub


#Region " core data members "

        ''' <summary>
        ''' Backs the PackagePartNum property that satisfies IPDetObjWithPackagePartNum. Zero is the
        ''' unset default and is omitted from serialized output because EmitDefaultValue is False.
        ''' </summary>
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Carries a DataMember but no DataField, so it travels in serialized output but has no
        ''' column mapping here. Its public property is read-only, so only this class, a derived
        ''' class or deserialization can assign it.
        ''' </summary>
        <DataMember(Name:="ExposureLevel", EmitDefaultValue:=False)> _
        Protected m_ExposureLevel As Integer

        ''' <summary>
        ''' String fields start as String.Empty so a newly constructed object never holds Nothing in
        ''' them. The serialization hooks below set blank ones to Nothing for the duration of a
        ''' write and then restore them.
        ''' </summary>
        <DataField("external_id")> _
        <DataMember(Name:="ExternalId", EmitDefaultValue:=False)> _
        Protected m_ExternalId As String = String.Empty

        ''' <summary>
        ''' InsDateTime fields have no initializer. The serialization hooks call IsEmpty,
        ''' SetToNothing, IsNothing and SetToEmpty on them directly, and the public properties
        ''' return the field as stored.
        ''' </summary>
        <DataField("date")> _
        <DataMember(Name:="AvDate", EmitDefaultValue:=False)> _
        Protected m_AvDate As InsDateTime

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' Type and category ids are plain integers with no lookup or range check in this class.
        ''' Zero is their unset default and is left out of serialized output.
        ''' </summary>
        <DataField("accidentsviolationstype_id")> _
        <DataMember(Name:="AccidentsViolationsTypeId", EmitDefaultValue:=False)> _
        Protected m_AccidentsViolationsTypeId As Integer

        <DataField("accidentsviolationscategory_id")> _
        <DataMember(Name:="AccidentsViolationsCategoryId", EmitDefaultValue:=False)> _
        Protected m_AccidentsViolationsCategoryId As Integer

        ''' <summary>
        ''' Initialized to a new IdValue, but the ViolationNum getter still checks for Nothing.
        ''' Data-contract deserialization does not run field initializers, and the setter accepts
        ''' any value, including Nothing.
        ''' </summary>
        <DataField("violation_num")> _
        <DataMember(Name:="ViolationNum", EmitDefaultValue:=False)> _
        Protected m_ViolationNum As IdValue = New IdValue

        <DataField("place")> _
        <DataMember(Name:="Place", EmitDefaultValue:=False)> _
        Protected m_Place As String = String.Empty

        <DataField("mph")> _
        <DataMember(Name:="Mph", EmitDefaultValue:=False)> _
        Protected m_Mph As Integer

        ''' <summary>
        ''' Boolean flags default to False. With EmitDefaultValue set to False, a False flag is
        ''' omitted on write and reads back as False, so an absent member and an explicit False
        ''' cannot be told apart in the output.
        ''' </summary>
        <DataField("surcharge")> _
        <DataMember(Name:="Surcharge", EmitDefaultValue:=False)> _
        Protected m_Surcharge As Boolean

        <DataField("bi_death")> _
        <DataMember(Name:="BiDeath", EmitDefaultValue:=False)> _
        Protected m_BiDeath As Boolean

        ''' <summary>
        ''' Decimal amount with no range check here. Zero is omitted on write and is zero again
        ''' after reading, since the field simply keeps its default.
        ''' </summary>
        <DataField("amount_property")> _
        <DataMember(Name:="AmountProperty", EmitDefaultValue:=False)> _
        Protected m_AmountProperty As Decimal

        ''' <summary>
        ''' Stored independently of m_Mph. Nothing in this class compares the two or rejects
        ''' negative values, so any checks must happen in callers.
        ''' </summary>
        <DataField("speed_limit")> _
        <DataMember(Name:="SpeedLimit", EmitDefaultValue:=False)> _
        Protected m_SpeedLimit As Integer

        ''' <summary>
        ''' Conviction, paid and post dates are separate InsDateTime fields. Each one is blanked and
        ''' restored individually by the serialization hooks.
        ''' </summary>
        <DataField("conviction_date")> _
        <DataMember(Name:="ConvictionDate", EmitDefaultValue:=False)> _
        Protected m_ConvictionDate As InsDateTime

        <DataField("paid_date")> _
        <DataMember(Name:="PaidDate", EmitDefaultValue:=False)> _
        Protected m_PaidDate As InsDateTime

        <DataField("post_date")> _
        <DataMember(Name:="PostDate", EmitDefaultValue:=False)> _
        Protected m_PostDate As InsDateTime

        <DataField("license_suspended")> _
        <DataMember(Name:="LicenseSuspended", EmitDefaultValue:=False)> _
        Protected m_LicenseSuspended As Boolean

        <DataField("accidentsurchargetype_id")> _
        <DataMember(Name:="AccidentSurchargeTypeId", EmitDefaultValue:=False)> _
        Protected m_AccidentSurchargeTypeId As Integer

        <DataField("points")> _
        <DataMember(Name:="Points", EmitDefaultValue:=False)> _
        Protected m_Points As Integer

        <DataField("violationsource_id")> _
        <DataMember(Name:="ViolationSourceId", EmitDefaultValue:=False)> _
        Protected m_ViolationSourceId As Integer

        ''' <summary>
        ''' Left Nothing until the UnitNum getter first reads it. It holds the unit_num column,
        ''' which is separate from the violation number that the unit-number interface exposes.
        ''' </summary>
        <DataField("unit_num")> _
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As IdValue

        <DataField("external_code")> _
        <DataMember(Name:="ExternalCode", EmitDefaultValue:=False)> _
        Protected m_ExternalCode As String = String.Empty

        <DataField("majorsurchargetype_id")> _
        <DataMember(Name:="MajorSurchargeTypeId", EmitDefaultValue:=False)> _
        Protected m_MajorSurchargeTypeId As Integer

        <DataField("minorsurchargetype_id")> _
        <DataMember(Name:="MinorSurchargeTypeId", EmitDefaultValue:=False)> _
        Protected m_MinorSurchargeTypeId As Integer

        <DataField("printed")> _
        <DataMember(Name:="Printed", EmitDefaultValue:=False)> _
        Protected m_Printed As Boolean

        ''' <summary>
        ''' Both of these number fields follow the same pattern as m_UnitNum: they stay Nothing
        ''' until first read through their getters.
        ''' </summary>
        <DataField("location_num")> _
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As IdValue

        <DataField("rvwatercraft_num")> _
        <DataMember(Name:="RvWatercraftNum", EmitDefaultValue:=False)> _
        Protected m_RvWatercraftNum As IdValue

        <DataField("violationconvictiontype_id")> _
        <DataMember(Name:="ViolationConvictionTypeId", EmitDefaultValue:=False)> _
        Protected m_ViolationConvictionTypeId As Integer

        ''' <summary>
        ''' Free-text comments. Like the other strings, a whitespace-only value such as a single
        ''' space is replaced by String.Empty on this object once it has been serialized.
        ''' </summary>
        <DataField("comments")> _
        <DataMember(Name:="Comments", EmitDefaultValue:=False)> _
        Protected m_Comments As String = String.Empty

        <DataField("manual_override")> _
        <DataMember(Name:="ManualOverride", EmitDefaultValue:=False)> _
        Protected m_ManualOverride As Boolean

        <DataField("has_uw_override")> _
        <DataMember(Name:="HasUWOverride", EmitDefaultValue:=False)> _
        Protected m_HasUWOverride As Boolean

        <DataField("svc_underwriting_indicator_code")> _
        <DataMember(Name:="SVCUnderwritingIndicatorCode", EmitDefaultValue:=False)> _
        Protected m_SVCUnderwritingIndicatorCode As String = String.Empty

        <DataField("guaranteed_rate_period_eff_date")> _
        <DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_GuaranteedRatePeriodEffectiveDate As InsDateTime

        <DataField("first_added_date")> _
        <DataMember(Name:="FirstAddedDate", EmitDefaultValue:=False)> _
        Protected m_FirstAddedDate As InsDateTime

        ''' <summary>
        ''' Back the IPDetObjWithAddedDeletedImageNum members. Both default to zero, and zero values
        ''' are omitted from serialized output.
        ''' </summary>
        <DataField("added_policyimage_num")> _
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> _
        Protected m_AddedImageNum As Integer

        <DataField("deleted_policyimage_num")> _
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> _
        Protected m_DeletedImageNum As Integer

        <DataField("violationtype_code")> _
        <DataMember(Name:="ViolationTypeCode", EmitDefaultValue:=False)> _
        Protected m_ViolationTypeCode As String = String.Empty

        ''' <summary>
        ''' Stored as a Byte, so it holds 0 to 255. Passing an Integer such as 300 to the DMVPoints
        ''' setter fails at the conversion, with an OverflowException under Visual Basic's default
        ''' overflow checking, before SetFieldValue is reached.
        ''' </summary>
        <DataField("dmv_points")> _
        <DataMember(Name:="DMVPoints", EmitDefaultValue:=False)> _
        Protected m_DMVPoints As Byte

        <DataField("imported_first_name")> _
        <DataMember(Name:="ImportedFirstName", EmitDefaultValue:=False)> _
        Protected m_ImportedFirstName As String = String.Empty

        <DataField("imported_last_name")> _
        <DataMember(Name:="ImportedLastName", EmitDefaultValue:=False)> _
        Protected m_ImportedLastName As String = String.Empty

        <DataField("imported_birth_date")> _
        <DataMember(Name:="ImportedBirthDate", EmitDefaultValue:=False)> _
        Protected m_ImportedBirthDate As InsDateTime

        <DataField("imported_notes")> _
        <DataMember(Name:="ImportedNotes", EmitDefaultValue:=False)> _
        Protected m_ImportedNotes As String = String.Empty

        ''' <summary>
        ''' Written through SetFieldValue2 rather than SetFieldValue; see the AddedUsersId setter.
        ''' </summary>
        <DataField("added_users_id")> _
        <DataMember(Name:="AddedUsersId", EmitDefaultValue:=False)> _
        Protected m_AddedUsersId As Integer

        <DataField("violationcodetype_id")> _
        <DataMember(Name:="ViolationCodeTypeId", EmitDefaultValue:=False)> _
        Protected m_ViolationCodeTypeId As Integer

        <DataField("violationclasstype_id")> _
        <DataMember(Name:="ViolationClassTypeId", EmitDefaultValue:=False)> _
        Protected m_ViolationClassTypeId As Integer

        ''' <summary>
        ''' Each read/write property below follows one pattern. The getter returns the field, and
        ''' the setter passes the field, the new value and the property's own name to SetFieldValue.
        ''' The name string must be kept in step with the property name on any rename.
        ''' </summary>
        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        ''' <summary>
        ''' Has no setter; see m_ExposureLevel for how it gets a value.
        ''' </summary>
        Public ReadOnly Property ExposureLevel() As Integer
            Get
                Return m_ExposureLevel
            End Get
        End Property


        Public Property ExternalId() As String
            Get
                Return m_ExternalId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExternalId, value, "ExternalId")
            End Set
        End Property

        Public Property AvDate() As InsDateTime
            Get
                Return m_AvDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_AvDate, value, "AvDate")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

        Public Property AccidentsViolationsTypeId() As Integer
            Get
                Return m_AccidentsViolationsTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccidentsViolationsTypeId, value, "AccidentsViolationsTypeId")
            End Set
        End Property

        Public Property AccidentsViolationsCategoryId() As Integer
            Get
                Return m_AccidentsViolationsCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccidentsViolationsCategoryId, value, "AccidentsViolationsCategoryId")
            End Set
        End Property

        ''' <summary>
        ''' Private, so ordinary callers cannot use it by this name. It is reachable only as
        ''' IObjWithUnitNum.UnitNum or by the name returned from ParentUnitNumPropertyName. Through
        ''' that interface, UnitNum means the violation number, while the public UnitNum property
        ''' below maps unit_num.
        ''' </summary>
        Private Property ViolationNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Creates the IdValue on demand so interface callers never receive Nothing, even
                ' when deserialization or a Nothing assignment left the field unset.
                If m_ViolationNum Is Nothing Then m_ViolationNum = New IdValue
                Return m_ViolationNum
            End Get
            Set(ByVal value As IdValue)
                ' Unlike the other SetFieldValue calls here, passes a fourth argument of True.
                ' What that flag changes is decided inside the inherited helper, so keep it when
                ' editing this setter.
                SetFieldValue(Of IdValue)(m_ViolationNum, value, "ViolationNum", True)
            End Set
        End Property

        Public Property Place() As String
            Get
                Return m_Place
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Place, value, "Place")
            End Set
        End Property

        Public Property Mph() As Integer
            Get
                Return m_Mph
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Mph, value, "Mph")
            End Set
        End Property

        Public Property Surcharge() As Boolean
            Get
                Return m_Surcharge
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Surcharge, value, "Surcharge")
            End Set
        End Property

        Public Property BiDeath() As Boolean
            Get
                Return m_BiDeath
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_BiDeath, value, "BiDeath")
            End Set
        End Property

        Public Property AmountProperty() As Decimal
            Get
                Return m_AmountProperty
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_AmountProperty, value, "AmountProperty")
            End Set
        End Property

        Public Property SpeedLimit() As Integer
            Get
                Return m_SpeedLimit
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_SpeedLimit, value, "SpeedLimit")
            End Set
        End Property

        Public Property ConvictionDate() As InsDateTime
            Get
                Return m_ConvictionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ConvictionDate, value, "ConvictionDate")
            End Set
        End Property

        Public Property PaidDate() As InsDateTime
            Get
                Return m_PaidDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_PaidDate, value, "PaidDate")
            End Set
        End Property

        Public Property PostDate() As InsDateTime
            Get
                Return m_PostDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_PostDate, value, "PostDate")
            End Set
        End Property

        Public Property LicenseSuspended() As Boolean
            Get
                Return m_LicenseSuspended
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_LicenseSuspended, value, "LicenseSuspended")
            End Set
        End Property

        Public Property AccidentSurchargeTypeId() As Integer
            Get
                Return m_AccidentSurchargeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccidentSurchargeTypeId, value, "AccidentSurchargeTypeId")
            End Set
        End Property

        Public Property Points() As Integer
            Get
                Return m_Points
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Points, value, "Points")
            End Set
        End Property

        Public Property ViolationSourceId() As Integer
            Get
                Return m_ViolationSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ViolationSourceId, value, "ViolationSourceId")
            End Set
        End Property

        ''' <summary>
        ''' Public unit number for the unit_num column. It is not the member that the unit-number
        ''' interface maps; that is the private ViolationNum.
        ''' </summary>
        Public Property UnitNum() As IdValue
            Get
                ' The field has no initializer, so the first read allocates an IdValue, and later
                ' reads return that same instance until the setter replaces it.
                If m_UnitNum Is Nothing Then m_UnitNum = New IdValue
                Return m_UnitNum
            End Get
            Set(ByVal value As IdValue)
                ' A Nothing value is passed straight to SetFieldValue. If the field ends up
                ' Nothing, the next read replaces it with a new IdValue.
                SetFieldValue(Of IdValue)(m_UnitNum, value, "UnitNum")
            End Set
        End Property

        Public Property ExternalCode() As String
            Get
                Return m_ExternalCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExternalCode, value, "ExternalCode")
            End Set
        End Property

        Public Property MajorSurchargeTypeId() As Integer
            Get
                Return m_MajorSurchargeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_MajorSurchargeTypeId, value, "MajorSurchargeTypeId")
            End Set
        End Property

        Public Property MinorSurchargeTypeId() As Integer
            Get
                Return m_MinorSurchargeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_MinorSurchargeTypeId, value, "MinorSurchargeTypeId")
            End Set
        End Property

        Public Property Printed() As Boolean
            Get
                Return m_Printed
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Printed, value, "Printed")
            End Set
        End Property

        Public Property LocationNum() As IdValue
            Get
                ' Same lazy creation as UnitNum: a Nothing field is replaced with a new IdValue on
                ' read.
                If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
                Return m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum")
            End Set
        End Property

        Public Property RvWatercraftNum() As IdValue
            Get
                ' Same lazy creation as UnitNum.
                If m_RvWatercraftNum Is Nothing Then m_RvWatercraftNum = New IdValue
                Return m_RvWatercraftNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_RvWatercraftNum, value, "RvWatercraftNum")
            End Set
        End Property

        Public Property ViolationConvictionTypeId() As Integer
            Get
                Return m_ViolationConvictionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ViolationConvictionTypeId, value, "ViolationConvictionTypeId")
            End Set
        End Property

        Public Property Comments() As String
            Get
                Return m_Comments
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Comments, value, "Comments")
            End Set
        End Property

        Public Property ManualOverride() As Boolean
            Get
                Return m_ManualOverride
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ManualOverride, value, "ManualOverride")
            End Set
        End Property

        Public Property HasUWOverride() As Boolean
            Get
                Return m_HasUWOverride
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasUWOverride, value, "HasUWOverride")
            End Set
        End Property

        Public Property SVCUnderwritingIndicatorCode() As String
            Get
                Return m_SVCUnderwritingIndicatorCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SVCUnderwritingIndicatorCode, value, "SVCUnderwritingIndicatorCode")
            End Set
        End Property

        Public Property GuaranteedRatePeriodEffectiveDate() As InsDateTime
            Get
                Return m_GuaranteedRatePeriodEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_GuaranteedRatePeriodEffectiveDate, value, "GuaranteedRatePeriodEffectiveDate")
            End Set
        End Property

        Public Property FirstAddedDate() As InsDateTime
            Get
                Return m_FirstAddedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_FirstAddedDate, value, "FirstAddedDate")
            End Set
        End Property

        ''' <summary>
        ''' Implements the added image number for IPDetObjWithAddedDeletedImageNum. It is written
        ''' only through SetFieldValue, like the plain properties.
        ''' </summary>
        Public Property AddedImageNum() As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum")
            End Set
        End Property

        ''' <summary>
        ''' Implements the deleted image number for the same interface. It defaults to zero and is
        ''' independent of AddedImageNum; nothing here orders the two values.
        ''' </summary>
        Public Property DeletedImageNum() As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum")
            End Set
        End Property

        Public Property ViolationTypeCode() As String
            Get
                Return m_ViolationTypeCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ViolationTypeCode, value, "ViolationTypeCode")
            End Set
        End Property

        ''' <summary>
        ''' Byte-typed; see m_DMVPoints for the 0 to 255 range and what happens on larger values.
        ''' </summary>
        Public Property DMVPoints() As Byte
            Get
                Return m_DMVPoints
            End Get
            Set(value As Byte)
                SetFieldValue(Of Byte)(m_DMVPoints, value, "DMVPoints")
            End Set
        End Property

        Public Property ImportedFirstName() As String
            Get
                Return m_ImportedFirstName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ImportedFirstName, value, "ImportedFirstName")
            End Set
        End Property

        Public Property ImportedLastName() As String
            Get
                Return m_ImportedLastName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ImportedLastName, value, "ImportedLastName")
            End Set
        End Property

        Public Property ImportedBirthDate() As InsDateTime
            Get
                Return m_ImportedBirthDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ImportedBirthDate, value, "ImportedBirthDate")
            End Set
        End Property

        Public Property ImportedNotes() As String
            Get
                Return m_ImportedNotes
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ImportedNotes, value, "ImportedNotes")
            End Set
        End Property

        Public Property AddedUsersId() As Integer
            Get
                Return m_AddedUsersId
            End Get
            Set(value As Integer)
                ' The only setter in the class that calls SetFieldValue2, also with a trailing
                ' True. Switching it to SetFieldValue would change how this field is set, since
                ' the two helpers are separate inherited methods.
                SetFieldValue2(Of Integer)(m_AddedUsersId, value, "AddedUsersId", True)
            End Set
        End Property

        Public Property ViolationCodeTypeId() As Integer
            Get
                Return m_ViolationCodeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ViolationCodeTypeId, value, "ViolationCodeTypeId")
            End Set
        End Property

        Public Property ViolationClassTypeId() As Integer
            Get
                Return m_ViolationClassTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ViolationClassTypeId, value, "ViolationClassTypeId")
            End Set
        End Property
#End Region

#End Region

#Region " serialization "

        ''' <summary>
        ''' Runs before the object is written. Each blank or whitespace-only string is set to
        ''' Nothing and each empty date is set to its nothing state, so those members, marked
        ''' EmitDefaultValue False, are left out of the output. For example, Place holding three
        ''' spaces becomes Nothing here, is omitted, and then becomes String.Empty in
        ''' OnSerializedMethod, so writing also replaces that value on the sender. Any new string or
        ''' InsDateTime field must be added here and to both restoring hooks.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' set any blank string data members to nothing so they won't be serialized
            If String.IsNullOrWhiteSpace(m_ExternalId) Then
                m_ExternalId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Place) Then
                m_Place = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExternalCode) Then
                m_ExternalCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Comments) Then
                m_Comments = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SVCUnderwritingIndicatorCode) Then
                m_SVCUnderwritingIndicatorCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ImportedFirstName) Then
                m_ImportedFirstName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ImportedLastName) Then
                m_ImportedLastName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ImportedNotes) Then
                m_ImportedNotes = Nothing
            End If
            ' Dates use the InsDateTime pair IsEmpty and SetToNothing rather than a Nothing check;
            ' the restoring hooks reverse it with IsNothing and SetToEmpty.
            If m_AvDate.IsEmpty() Then
                m_AvDate.SetToNothing()
            End If
            If m_ConvictionDate.IsEmpty() Then
                m_ConvictionDate.SetToNothing()
            End If
            If m_PaidDate.IsEmpty() Then
                m_PaidDate.SetToNothing()
            End If
            If m_PostDate.IsEmpty() Then
                m_PostDate.SetToNothing()
            End If
            If m_GuaranteedRatePeriodEffectiveDate.IsEmpty() Then
                m_GuaranteedRatePeriodEffectiveDate.SetToNothing()
            End If
            If m_FirstAddedDate.IsEmpty() Then
                m_FirstAddedDate.SetToNothing()
            End If
            If m_ImportedBirthDate.IsEmpty() Then
                m_ImportedBirthDate.SetToNothing()
            End If
            ' Handled last, out of declaration order. The position does not matter, because each
            ' check touches only its own field.
            If String.IsNullOrWhiteSpace(m_ViolationTypeCode) Then
                m_ViolationTypeCode = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing finishes. It turns each Nothing string back into String.Empty and
        ''' each nothing date back to empty, undoing OnSerializingMethod so the same object can
        ''' still be saved. If writing throws between the two hooks, this method does not run and
        ''' the blanked fields stay Nothing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' set any nothing string data members back to empty strings so they will save to the db
            If m_ExternalId Is Nothing Then
                m_ExternalId = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Place Is Nothing Then
                m_Place = String.Empty
            End If
            If m_ExternalCode Is Nothing Then
                m_ExternalCode = String.Empty
            End If
            If m_Comments Is Nothing Then
                m_Comments = String.Empty
            End If
            If m_SVCUnderwritingIndicatorCode Is Nothing Then
                m_SVCUnderwritingIndicatorCode = String.Empty
            End If
            If m_ImportedFirstName Is Nothing Then
                m_ImportedFirstName = String.Empty
            End If
            If m_ImportedLastName Is Nothing Then
                m_ImportedLastName = String.Empty
            End If
            If m_ImportedNotes Is Nothing Then
                m_ImportedNotes = String.Empty
            End If
            ' Checks IsNothing rather than IsEmpty, so a date holding a real value passes through
            ' untouched.
            If m_AvDate.IsNothing() Then
                m_AvDate.SetToEmpty()
            End If
            If m_ConvictionDate.IsNothing() Then
                m_ConvictionDate.SetToEmpty()
            End If
            If m_PaidDate.IsNothing() Then
                m_PaidDate.SetToEmpty()
            End If
            If m_PostDate.IsNothing() Then
                m_PostDate.SetToEmpty()
            End If
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing() Then
                m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            End If
            If m_FirstAddedDate.IsNothing() Then
                m_FirstAddedDate.SetToEmpty()
            End If
            If m_ImportedBirthDate.IsNothing() Then
                m_ImportedBirthDate.SetToEmpty()
            End If
            If m_ViolationTypeCode Is Nothing Then
                m_ViolationTypeCode = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. Deserialization does not run constructors or field initializers, and
        ''' members omitted on write arrive as Nothing. This method therefore restores String.Empty
        ''' and empty dates; without it, a Description written as blank would come back Nothing.
        ''' Integer, Boolean, Byte and Decimal members need no step, because their omitted defaults
        ''' are already zero or False. The IdValue fields are left to their lazy getters.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' set any nothing string data members back to empty strings so they will save to the db
            If m_ExternalId Is Nothing Then
                m_ExternalId = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Place Is Nothing Then
                m_Place = String.Empty
            End If
            If m_ExternalCode Is Nothing Then
                m_ExternalCode = String.Empty
            End If
            If m_Comments Is Nothing Then
                m_Comments = String.Empty
            End If
            If m_SVCUnderwritingIndicatorCode Is Nothing Then
                m_SVCUnderwritingIndicatorCode = String.Empty
            End If
            If m_ImportedFirstName Is Nothing Then
                m_ImportedFirstName = String.Empty
            End If
            If m_ImportedLastName Is Nothing Then
                m_ImportedLastName = String.Empty
            End If
            If m_ImportedNotes Is Nothing Then
                m_ImportedNotes = String.Empty
            End If
            ' Restores dates missing from the input to the empty state, matching what a freshly
            ' written object holds after OnSerializedMethod.
            If m_AvDate.IsNothing() Then
                m_AvDate.SetToEmpty()
            End If
            If m_ConvictionDate.IsNothing() Then
                m_ConvictionDate.SetToEmpty()
            End If
            If m_PaidDate.IsNothing() Then
                m_PaidDate.SetToEmpty()
            End If
            If m_PostDate.IsNothing() Then
                m_PostDate.SetToEmpty()
            End If
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing() Then
                m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            End If
            If m_FirstAddedDate.IsNothing() Then
                m_FirstAddedDate.SetToEmpty()
            End If
            If m_ImportedBirthDate.IsNothing() Then
                m_ImportedBirthDate.SetToEmpty()
            End If
            If m_ViolationTypeCode Is Nothing Then
                m_ViolationTypeCode = String.Empty
            End If
        End Sub
#End Region

    End Class

End Namespace
