Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' The four key columns together identify one row: policy, policy image, inclusion or
    ''' exclusion, and scheduled item number.
    ''' </summary>
    <DataTable("Connection_Company", "InclusionExclusionScheduledItem", "", New String() {"policy_id", "policyimage_num", "inclusionexclusion_num", "inclusionexclusionscheduleditem_num"})>
    <Entity("InclusionExclusionScheduledItemNameLink", "InclusionExclusionScheduledItemAddressLink", "InclusionExclusionScheduledItemPhoneLink", "InclusionExclusionScheduledItemEmailLink", False, True, True, True, False)>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class InclusionExclusionScheduledItem
        Inherits InsPolicyEntity
        Implements IPDetObjWithUnitNum

#Region " Private Members "

        ''' <summary>
        ''' DataContractSerializer does not run field initializers, so after deserialization this
        ''' field can be Nothing despite the New IdValue() here. The UnitNum getter covers that
        ''' case.
        ''' </summary>
        <DataField("inclusionexclusionscheduleditem_num")>
        <DataMember(Name:="InclusionExclusionScheduledItemNum", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionScheduledItemNum As IdValue = New IdValue()

        ''' <summary>
        ''' Type ids in this class are plain Integers, and nothing in this class checks them against
        ''' a lookup or a range, so any value, including a negative one, is stored as given. Because
        ''' EmitDefaultValue is False, an id of 0 is left out of the payload and deserializes as 0,
        ''' so 0 is the one value a receiver cannot tell apart from an id that was never sent.
        ''' </summary>
        <DataField("inclusionexclusionscheduleditempositiontitletype_id")>
        <DataMember(Name:="InclusionExclusionScheduledItemPositionTitleTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionScheduledItemPositionTitleTypeId As Integer

        <DataField("salary")>
        <DataMember(Name:="Salary", EmitDefaultValue:=False)>
        Protected m_Salary As Decimal

        ''' <summary>
        ''' This amount type id and WaiverOfSubrogationPercentage below are separate columns.
        ''' Nothing in this class checks one against the other or clears one when the other is set.
        ''' </summary>
        <DataField("inclusionexclusionscheduleditemwaiverofsubrogationamounttype_id")>
        <DataMember(Name:="InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId As Integer

        ''' <summary>
        ''' No range is enforced here, so a percentage such as 150 or -5 is kept as given. Only a
        ''' value of exactly 0 is dropped from the payload, and it reads back as 0.
        ''' </summary>
        <DataField("waiver_of_subrogation_percentage")>
        <DataMember(Name:="WaiverOfSubrogationPercentage", EmitDefaultValue:=False)>
        Protected m_WaiverOfSubrogationPercentage As Decimal

        ''' <summary>
        ''' Only this string starts as String.Empty. The other string fields stay Nothing on a new
        ''' instance until a serialization callback sets them.
        ''' </summary>
        <DataField("description")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' This general type id sits beside the position title, paragraph reference, property and
        ''' property exclusion type ids. Each is its own column, and this class derives none of them
        ''' from another.
        ''' </summary>
        <DataField("inclusionexclusionscheduleditemtype_id")>
        <DataMember(Name:="InclusionExclusionScheduledItemTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionScheduledItemTypeId As Integer

        ''' <summary>
        ''' Length and width are separate Integers. No unit is recorded and nothing checks that they
        ''' are positive. For example, a length of 40 with a width of 0 is serialized as a length
        ''' only, and the width reads back as 0.
        ''' </summary>
        <DataField("glass_length")>
        <DataMember(Name:="GlassLength", EmitDefaultValue:=False)>
        Protected m_GlassLength As Integer

        <DataField("glass_width")>
        <DataMember(Name:="GlassWidth", EmitDefaultValue:=False)>
        Protected m_GlassWidth As Integer

        ''' <summary>
        ''' This field starts as Nothing on a new instance, unlike m_Description. It is one of the
        ''' eleven strings that OnSerializingMethod clears when blank and that the other two
        ''' callbacks turn back into String.Empty.
        ''' </summary>
        <DataField("glass_breaks_description")>
        <DataMember(Name:="GlassBreaksDescription", EmitDefaultValue:=False)>
        Protected m_GlassBreaksDescription As String

        ''' <summary>
        ''' Contractor and Installations are free text with no length check here.
        ''' OnSerializingMethod drops whitespace-only values from the payload, but text with
        ''' surrounding spaces is written with those spaces kept.
        ''' </summary>
        <DataField("contractor")>
        <DataMember(Name:="Contractor", EmitDefaultValue:=False)>
        Protected m_Contractor As String

        <DataField("installations")>
        <DataMember(Name:="Installations", EmitDefaultValue:=False)>
        Protected m_Installations As String

        <DataField("inclusionexclusionscheduleditemparagraphreferencetype_id")>
        <DataMember(Name:="InclusionExclusionScheduledItemParagraphReferenceTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionScheduledItemParagraphReferenceTypeId As Integer

        ''' <summary>
        ''' Property type and property exclusion type are separate ids. Setting one leaves the other
        ''' as it was, and either one at 0 is omitted from the payload.
        ''' </summary>
        <DataField("inclusionexclusionscheduleditempropertytype_id")>
        <DataMember(Name:="InclusionExclusionScheduledItemPropertyTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionScheduledItemPropertyTypeId As Integer

        <DataField("inclusionexclusionscheduleditempropertyexclusiontype_id")>
        <DataMember(Name:="InclusionExclusionScheduledItemPropertyExclusionTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionScheduledItemPropertyExclusionTypeId As Integer

        ''' <summary>
        ''' DriverName, VehicleDescription, DescriptionOfAccident, CLUEReferenceNumber and
        ''' CitationNumber are all in the callback lists. Each reads back as String.Empty rather
        ''' than Nothing once a callback has run, if it was blank.
        ''' </summary>
        <DataField("driver_name")>
        <DataMember(Name:="DriverName", EmitDefaultValue:=False)>
        Protected m_DriverName As String

        ''' <summary>
        ''' False is not written and reads back as False, so "not obtained" and "never set" cannot
        ''' be told apart after a round trip.
        ''' </summary>
        <DataField("marriage_certificate_obtained")>
        <DataMember(Name:="MarriageCertificate", EmitDefaultValue:=False)>
        Protected m_MarriageCertificate As Boolean

        ''' <summary>
        ''' VehicleDescription is free text with no link to the Registration and Photos flags around
        ''' it. Each of the three is set and serialized on its own.
        ''' </summary>
        <DataField("vehicle_description")>
        <DataMember(Name:="VehicleDescription", EmitDefaultValue:=False)>
        Protected m_VehicleDescription As String

        <DataField("registration_obtained")>
        <DataMember(Name:="Registration", EmitDefaultValue:=False)>
        Protected m_Registration As Boolean

        <DataField("photos_obtained")>
        <DataMember(Name:="Photos", EmitDefaultValue:=False)>
        Protected m_Photos As Boolean

        ''' <summary>
        ''' CLUEDate, MVRDate and ViolationDate are the only InsDateTime fields and the only
        ''' non-string fields that the three callbacks change. The callbacks change their state
        ''' through SetToEmpty and SetToNothing rather than by assigning a new InsDateTime.
        ''' </summary>
        <DataField("clue_report_date")>
        <DataMember(Name:="CLUEDate", EmitDefaultValue:=False)>
        Protected m_CLUEDate As InsDateTime

        <DataField("description_of_accident")>
        <DataMember(Name:="DescriptionOfAccident", EmitDefaultValue:=False)>
        Protected m_DescriptionOfAccident As String

        ''' <summary>
        ''' This is kept as a String, so a reference such as "00123" keeps its leading zeros. A
        ''' blank reference is handled like the other callback-handled strings.
        ''' </summary>
        <DataField("clue_reference_number")>
        <DataMember(Name:="CLUEReferenceNumber", EmitDefaultValue:=False)>
        Protected m_CLUEReferenceNumber As String

        <DataField("mvr_report_date")>
        <DataMember(Name:="MVRDate", EmitDefaultValue:=False)>
        Protected m_MVRDate As InsDateTime

        ''' <summary>
        ''' CitationNumber and ViolationDate are independent. A citation number without a date, or a
        ''' date without a number, is stored and serialized as given.
        ''' </summary>
        <DataField("citation_number")>
        <DataMember(Name:="CitationNumber", EmitDefaultValue:=False)>
        Protected m_CitationNumber As String

        ''' <summary>
        ''' The serialized name differs from the property name. Serialized data and clients already
        ''' use this name, so changing it breaks reading existing payloads.
        ''' </summary>
        <DataField("violation_date")>
        <DataMember(Name:="VioalationDate", EmitDefaultValue:=False)>
        Protected m_ViolationDate As InsDateTime

        ''' <summary>
        ''' Unlike the other type ids, this one has no InclusionExclusionScheduledItem prefix in its
        ''' column, its DataMember name or the name its setter passes to SetFieldValue.
        ''' </summary>
        <DataField("classificationtype_id")>
        <DataMember(Name:="ClassificationTypeId", EmitDefaultValue:=False)>
        Protected m_ClassificationTypeId As Integer

        ''' <summary>
        ''' ProjectName and CertificateHolderName are the last two strings in the callback lists.
        ''' The two description strings that follow them are not in those lists.
        ''' </summary>
        <DataField("project_name")>
        <DataMember(Name:="ProjectName", EmitDefaultValue:=False)>
        Protected m_ProjectName As String

        <DataField("certificate_holder_name")>
        <DataMember(Name:="CertificateHolderName", EmitDefaultValue:=False)>
        Protected m_CertificateHolderName As String

        ''' <summary>
        ''' DescriptionAndLocationOfOperation and DescriptionOfWrapUpInsurance are outside the
        ''' callback lists. They can still be Nothing after a round trip, while ProjectName next to
        ''' them reads String.Empty in the same case.
        ''' </summary>
        <DataField("description_and_location_of_operations")>
        <DataMember(Name:="DescriptionAndLocationOfOperation", EmitDefaultValue:=False)>
        Protected m_DescriptionAndLocationOfOperation As String

        <DataField("description_of_wrapup_insurance")>
        <DataMember(Name:="DescriptionOfWrapUpInsurance", EmitDefaultValue:=False)>
        Protected m_DescriptionOfWrapUpInsurance As String

        ''' <summary>
        ''' Species, Breed, DescriptionAndLocationOfOperation and DescriptionOfWrapUpInsurance are
        ''' not handled by the serialization callbacks. Blank values are written as they are, and a
        ''' missing value reads back as Nothing, not String.Empty.
        ''' </summary>
        <DataField("species")>
        <DataMember(Name:="Species", EmitDefaultValue:=False)>
        Protected m_Species As String

        <DataField("breed")>
        <DataMember(Name:="Breed", EmitDefaultValue:=False)>
        Protected m_Breed As String

        ''' <summary>
        ''' ItemNumber is a separate column from the inclusionexclusionscheduleditem_num key held by
        ''' UnitNum. Nothing in this class keeps the two equal, and an ItemNumber of 0 is omitted
        ''' from the payload.
        ''' </summary>
        <DataField("item_number")>
        <DataMember(Name:="ItemNumber", EmitDefaultValue:=False)>
        Protected m_ItemNumber As Integer

        ''' <summary>
        ''' These four flags map to *_obtained columns. For each one, the DataMember name matches
        ''' the property name and the name its setter passes to SetFieldValue.
        ''' </summary>
        <DataField("motor_vehicle_report_obtained")>
        <DataMember(Name:="MotorVehicleReport", EmitDefaultValue:=False)>
        Protected m_MotorVehicleReport As Boolean

        <DataField("drivers_license_obtained")>
        <DataMember(Name:="DriversLicense", EmitDefaultValue:=False)>
        Protected m_DriversLicense As Boolean

        <DataField("signed_um_form_obtained")>
        <DataMember(Name:="SignedUMForm", EmitDefaultValue:=False)>
        Protected m_SignedUMForm As Boolean

        <DataField("signed_application_obtained")>
        <DataMember(Name:="SignedApplication", EmitDefaultValue:=False)>
        Protected m_SignedApplication As Boolean

        ''' <summary>
        ''' This field has no initializer. The InclusionExclusionNum getter creates the value on
        ''' first read, including after deserialization.
        ''' </summary>
        <DataField("inclusionexclusion_num")>
        <DataMember(Name:="InclusionExclusionNum", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionNum As IdValue

#End Region

        ''' <summary>
        ''' The getter never returns Nothing. A missing value is replaced with a new IdValue by
        ''' direct assignment, which does not go through SetFieldValue and so is not recorded as a
        ''' change. A setter call with Nothing is stored as given, and the next read replaces it.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' The value is created only when it is read through this property. Code in this
                ' class or a subclass that reads m_InclusionExclusionScheduledItemNum directly
                ' before the first UnitNum read must still allow for Nothing.
                If m_InclusionExclusionScheduledItemNum Is Nothing Then m_InclusionExclusionScheduledItemNum = New IdValue()
                Return m_InclusionExclusionScheduledItemNum
            End Get
            Set(ByVal Value As IdValue)
                ' Change tracking is keyed by the DataMember name, not by the property name
                ' UnitNum.
                SetFieldValue(Of IdValue)(m_InclusionExclusionScheduledItemNum, Value, "InclusionExclusionScheduledItemNum", True)
            End Set
        End Property
        ''' <summary>
        ''' Every setter below routes the write through SetFieldValue with the member's name.
        ''' Assigning an m_ field directly skips whatever tracking SetFieldValue does.
        ''' </summary>
        Public Property InclusionExclusionScheduledItemPositionTitleTypeId As Integer
            Get
                ' This returns the stored Integer directly. Unlike UnitNum, nothing is created or
                ' adjusted on read.
                Return m_InclusionExclusionScheduledItemPositionTitleTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_InclusionExclusionScheduledItemPositionTitleTypeId, Value, "InclusionExclusionScheduledItemPositionTitleTypeId", True)
            End Set
        End Property
        ''' <summary>
        ''' With EmitDefaultValue:=False, a value of 0 is not written and reads back as 0. A zero
        ''' salary and one that was never set look the same on the wire.
        ''' </summary>
        Public Property Salary As Decimal
            Get
                Return m_Salary
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_Salary, Value, "Salary", True)
            End Set
        End Property
        ''' <summary>
        ''' Setting this id leaves WaiverOfSubrogationPercentage unchanged, and setting the
        ''' percentage leaves this id unchanged. A caller that changes the amount type must also set
        ''' the percentage if both need to change.
        ''' </summary>
        Public Property InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId As Integer
            Get
                Return m_InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId, Value, "InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId", True)
            End Set
        End Property
        Public Property WaiverOfSubrogationPercentage As Decimal
            Get
                Return m_WaiverOfSubrogationPercentage
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_WaiverOfSubrogationPercentage, Value, "WaiverOfSubrogationPercentage", True)
            End Set
        End Property
        ''' <summary>
        ''' This is the only string getter that returns String.Empty on a new instance. The other
        ''' fourteen string getters return Nothing until a value is set or a serialization callback
        ''' runs, and four of them can stay Nothing even then.
        ''' </summary>
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                ' Blank input is stored as given. If Description is set to "   ", it reads back as
                ' "   " until OnSerializingMethod turns it into Nothing and OnSerializedMethod
                ' turns that into "". A value of Nothing also reads back as Nothing until those
                ' callbacks run.
                SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property
        Public Property InclusionExclusionScheduledItemTypeId As Integer
            Get
                Return m_InclusionExclusionScheduledItemTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_InclusionExclusionScheduledItemTypeId, Value, "InclusionExclusionScheduledItemTypeId", True)
            End Set
        End Property
        Public Property GlassLength As Integer
            Get
                Return m_GlassLength
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_GlassLength, Value, "GlassLength", True)
            End Set
        End Property
        Public Property GlassWidth As Integer
            Get
                Return m_GlassWidth
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_GlassWidth, Value, "GlassWidth", True)
            End Set
        End Property
        ''' <summary>
        ''' Callers that test for a missing value should use String.IsNullOrEmpty. The same blank
        ''' state reads as Nothing on a new instance and as String.Empty after a serialization
        ''' callback.
        ''' </summary>
        Public Property GlassBreaksDescription As String
            Get
                Return m_GlassBreaksDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_GlassBreaksDescription, Value, "GlassBreaksDescription", True)
            End Set
        End Property
        Public Property Contractor As String
            Get
                Return m_Contractor
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Contractor, Value, "Contractor", True)
            End Set
        End Property
        Public Property Installations As String
            Get
                Return m_Installations
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Installations, Value, "Installations", True)
            End Set
        End Property
        Public Property InclusionExclusionScheduledItemParagraphReferenceTypeId As Integer
            Get
                Return m_InclusionExclusionScheduledItemParagraphReferenceTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_InclusionExclusionScheduledItemParagraphReferenceTypeId, Value, "InclusionExclusionScheduledItemParagraphReferenceTypeId", True)
            End Set
        End Property
        Public Property InclusionExclusionScheduledItemPropertyTypeId As Integer
            Get
                Return m_InclusionExclusionScheduledItemPropertyTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_InclusionExclusionScheduledItemPropertyTypeId, Value, "InclusionExclusionScheduledItemPropertyTypeId", True)
            End Set
        End Property
        Public Property InclusionExclusionScheduledItemPropertyExclusionTypeId As Integer
            Get
                Return m_InclusionExclusionScheduledItemPropertyExclusionTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_InclusionExclusionScheduledItemPropertyExclusionTypeId, Value, "InclusionExclusionScheduledItemPropertyExclusionTypeId", True)
            End Set
        End Property
        Public Property DriverName As String
            Get
                Return m_DriverName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_DriverName, Value, "DriverName", True)
            End Set
        End Property
        Public Property MarriageCertificate As Boolean
            Get
                Return m_MarriageCertificate
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_MarriageCertificate, Value, "MarriageCertificate", True)
            End Set
        End Property
        Public Property VehicleDescription As String
            Get
                Return m_VehicleDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_VehicleDescription, Value, "VehicleDescription", True)
            End Set
        End Property
        Public Property Registration As Boolean
            Get
                Return m_Registration
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_Registration, Value, "Registration", True)
            End Set
        End Property
        Public Property Photos As Boolean
            Get
                Return m_Photos
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_Photos, Value, "Photos", True)
            End Set
        End Property
        ''' <summary>
        ''' The three dates move between their empty and nothing states only in the serialization
        ''' callbacks below. A setter that stores an empty date is written as nothing and reads back
        ''' as empty.
        ''' </summary>
        Public Property CLUEDate As InsDateTime
            Get
                Return m_CLUEDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_CLUEDate, Value, "CLUEDate", True)
            End Set
        End Property
        Public Property DescriptionOfAccident As String
            Get
                Return m_DescriptionOfAccident
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_DescriptionOfAccident, Value, "DescriptionOfAccident", True)
            End Set
        End Property
        ''' <summary>
        ''' The setter stores any string. No format check ties it to CLUEDate, so a reference number
        ''' without a date, or a date without a reference number, is kept as given.
        ''' </summary>
        Public Property CLUEReferenceNumber As String
            Get
                Return m_CLUEReferenceNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_CLUEReferenceNumber, Value, "CLUEReferenceNumber", True)
            End Set
        End Property
        Public Property MVRDate As InsDateTime
            Get
                Return m_MVRDate
            End Get
            Set(ByVal Value As InsDateTime)
                ' The setter passes its argument to SetFieldValue without converting the nothing
                ' state to the empty state. A caller that stores a nothing-state date sees it
                ' become empty only once a serialization callback runs.
                SetFieldValue(Of InsDateTime)(m_MVRDate, Value, "MVRDate", True)
            End Set
        End Property
        Public Property CitationNumber As String
            Get
                Return m_CitationNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_CitationNumber, Value, "CitationNumber", True)
            End Set
        End Property
        Public Property ViolationDate As InsDateTime
            Get
                Return m_ViolationDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ViolationDate, Value, "ViolationDate", True)
            End Set
        End Property
        Public Property ClassificationTypeId As Integer
            Get
                Return m_ClassificationTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClassificationTypeId, Value, "ClassificationTypeId", True)
            End Set
        End Property
        Public Property ProjectName As String
            Get
                Return m_ProjectName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ProjectName, Value, "ProjectName", True)
            End Set
        End Property
        Public Property CertificateHolderName As String
            Get
                Return m_CertificateHolderName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_CertificateHolderName, Value, "CertificateHolderName", True)
            End Set
        End Property
        ''' <summary>
        ''' This string is not in the callback lists. With EmitDefaultValue:=False, a String is
        ''' dropped only when it is Nothing, so "" is written and reads back as "", while Nothing is
        ''' omitted and reads back as Nothing. Unlike the eleven handled strings, the two states
        ''' stay distinct across a round trip.
        ''' </summary>
        Public Property DescriptionAndLocationOfOperation As String
            Get
                Return m_DescriptionAndLocationOfOperation
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_DescriptionAndLocationOfOperation, Value, "DescriptionAndLocationOfOperation", True)
            End Set
        End Property
        Public Property DescriptionOfWrapUpInsurance As String
            Get
                Return m_DescriptionOfWrapUpInsurance
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_DescriptionOfWrapUpInsurance, Value, "DescriptionOfWrapUpInsurance", True)
            End Set
        End Property
        Public Property Species As String
            Get
                Return m_Species
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Species, Value, "Species", True)
            End Set
        End Property
        Public Property Breed As String
            Get
                Return m_Breed
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Breed, Value, "Breed", True)
            End Set
        End Property
        Public Property ItemNumber As Integer
            Get
                Return m_ItemNumber
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ItemNumber, Value, "ItemNumber", True)
            End Set
        End Property
        Public Property MotorVehicleReport As Boolean
            Get
                Return m_MotorVehicleReport
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_MotorVehicleReport, Value, "MotorVehicleReport", True)
            End Set
        End Property
        Public Property DriversLicense As Boolean
            Get
                Return m_DriversLicense
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_DriversLicense, Value, "DriversLicense", True)
            End Set
        End Property
        Public Property SignedUMForm As Boolean
            Get
                Return m_SignedUMForm
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_SignedUMForm, Value, "SignedUMForm", True)
            End Set
        End Property
        Public Property SignedApplication As Boolean
            Get
                Return m_SignedApplication
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_SignedApplication, Value, "SignedApplication", True)
            End Set
        End Property

        ''' <summary>
        ''' This returns the DataField column of m_InclusionExclusionScheduledItemNum, which is also
        ''' the fourth key column in the DataTable attribute. Renaming that column means changing
        ''' all three strings together.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "inclusionexclusionscheduleditem_num"
        End Function

        ''' <summary>
        ''' This returns the DataMember name, which is also the change-tracking name the UnitNum
        ''' setter passes. It is not the property name UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "InclusionExclusionScheduledItemNum"
        End Function

        ''' <summary>
        ''' The body is empty, so a call with any array, including Nothing or an empty one, leaves
        ''' every field unchanged.
        ''' </summary>
        Public Sub SetParentNums(parentDatas As ParentData()) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' As with UnitNum, a missing value is created by direct assignment without going through
        ''' SetFieldValue, so that creation records no change.
        ''' </summary>
        Public Property InclusionExclusionNum As IdValue
            Get
                ' Because the value is created on read, a deserialized instance whose payload
                ' lacked InclusionExclusionNum returns a new IdValue rather than Nothing. A
                ' Nothing result from this getter therefore cannot signal a missing parent number.
                If m_InclusionExclusionNum Is Nothing Then m_InclusionExclusionNum = New IdValue()
                Return m_InclusionExclusionNum
            End Get
            Set(ByVal Value As IdValue)
                ' A value of Nothing is stored as given. The next read through the getter replaces
                ' it with a new IdValue without going through SetFieldValue.
                SetFieldValue(Of IdValue)(m_InclusionExclusionNum, Value, "InclusionExclusionNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Whitespace-only strings become Nothing so that EmitDefaultValue:=False leaves them out
        ''' of the payload. For example, a DriverName of "  " is not written, and after
        ''' OnSerializedMethod the sender holds "" rather than "  ". The receiver also gets ""
        ''' through OnDeserializedMethod.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also matches String.Empty and Nothing. A field that is already
            ' Nothing stays Nothing, and "" becomes Nothing. Non-blank text such as " x " is left
            ' as it is, surrounding spaces included.
            If [String].IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If [String].IsNullOrWhiteSpace(m_GlassBreaksDescription) Then m_GlassBreaksDescription = Nothing
            If [String].IsNullOrWhiteSpace(m_Contractor) Then m_Contractor = Nothing
            If [String].IsNullOrWhiteSpace(m_Installations) Then m_Installations = Nothing
            If [String].IsNullOrWhiteSpace(m_DriverName) Then m_DriverName = Nothing
            If [String].IsNullOrWhiteSpace(m_VehicleDescription) Then m_VehicleDescription = Nothing
            If [String].IsNullOrWhiteSpace(m_DescriptionOfAccident) Then m_DescriptionOfAccident = Nothing
            If [String].IsNullOrWhiteSpace(m_CLUEReferenceNumber) Then m_CLUEReferenceNumber = Nothing
            If [String].IsNullOrWhiteSpace(m_CitationNumber) Then m_CitationNumber = Nothing
            If [String].IsNullOrWhiteSpace(m_ProjectName) Then m_ProjectName = Nothing
            If [String].IsNullOrWhiteSpace(m_CertificateHolderName) Then m_CertificateHolderName = Nothing
            ' Dates in the empty state are switched to the nothing state before writing.
            ' OnSerializedMethod switches them back, and OnDeserializedMethod does the same on the
            ' receiving side.
            If m_CLUEDate.IsEmpty() Then m_CLUEDate.SetToNothing()
            If m_MVRDate.IsEmpty() Then m_MVRDate.SetToNothing()
            If m_ViolationDate.IsEmpty() Then m_ViolationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' This runs after writing and puts back String.Empty and empty dates, so code that keeps
        ''' using the instance never sees the Nothing values set only for the payload. Keep this
        ''' list in step with OnSerializingMethod: a field nulled there but not restored here stays
        ''' Nothing after serialization.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' These assignments go straight to the fields rather than through SetFieldValue, so
            ' restoring String.Empty is not recorded as a change. A field that was Nothing before
            ' serialization, such as Contractor on a new instance, also reads "" afterwards.
            If m_Description Is Nothing Then m_Description = [String].Empty
            If m_GlassBreaksDescription Is Nothing Then m_GlassBreaksDescription = [String].Empty
            If m_Contractor Is Nothing Then m_Contractor = [String].Empty
            If m_Installations Is Nothing Then m_Installations = [String].Empty
            If m_DriverName Is Nothing Then m_DriverName = [String].Empty
            If m_VehicleDescription Is Nothing Then m_VehicleDescription = [String].Empty
            If m_DescriptionOfAccident Is Nothing Then m_DescriptionOfAccident = [String].Empty
            If m_CLUEReferenceNumber Is Nothing Then m_CLUEReferenceNumber = [String].Empty
            If m_CitationNumber Is Nothing Then m_CitationNumber = [String].Empty
            If m_ProjectName Is Nothing Then m_ProjectName = [String].Empty
            If m_CertificateHolderName Is Nothing Then m_CertificateHolderName = [String].Empty
            ' Any date in the nothing state at this point becomes empty. This happens whether
            ' OnSerializingMethod switched it or a caller had set it to nothing before
            ' serialization.
            If m_CLUEDate.IsNothing() Then m_CLUEDate.SetToEmpty()
            If m_MVRDate.IsNothing() Then m_MVRDate.SetToEmpty()
            If m_ViolationDate.IsNothing() Then m_ViolationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The serializer leaves members that are missing from the payload unset, and it runs no
        ''' constructor or field initializer. This restores the same String.Empty and empty-date
        ''' defaults that OnSerializedMethod restores, so the sender and the receiver hold the same
        ''' values after a round trip.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A payload that omits Contractor leaves m_Contractor as Nothing, and this line turns
            ' it into "". A payload carrying "x" keeps "x". These defaults are set directly, so on
            ' the receiving side they are not recorded through SetFieldValue either.
            If m_Description Is Nothing Then m_Description = [String].Empty
            If m_GlassBreaksDescription Is Nothing Then m_GlassBreaksDescription = [String].Empty
            If m_Contractor Is Nothing Then m_Contractor = [String].Empty
            If m_Installations Is Nothing Then m_Installations = [String].Empty
            If m_DriverName Is Nothing Then m_DriverName = [String].Empty
            If m_VehicleDescription Is Nothing Then m_VehicleDescription = [String].Empty
            If m_DescriptionOfAccident Is Nothing Then m_DescriptionOfAccident = [String].Empty
            If m_CLUEReferenceNumber Is Nothing Then m_CLUEReferenceNumber = [String].Empty
            If m_CitationNumber Is Nothing Then m_CitationNumber = [String].Empty
            If m_ProjectName Is Nothing Then m_ProjectName = [String].Empty
            ' This list matches OnSerializedMethod field for field. A string added to one callback
            ' but not the other would leave the sending and receiving sides with different values
            ' after a round trip.
            If m_CertificateHolderName Is Nothing Then m_CertificateHolderName = [String].Empty
            If m_CLUEDate.IsNothing() Then m_CLUEDate.SetToEmpty()
            If m_MVRDate.IsNothing() Then m_MVRDate.SetToEmpty()
            If m_ViolationDate.IsNothing() Then m_ViolationDate.SetToEmpty()
        End Sub
    End Class
End Namespace
