' Holds one record of an HLDI report, gathering values that the inline comments trace to the
' policy, version, image, vehicle, address, person, coverage, accident and claim tables. It
' inherits InsPolicyDetailTableObject rather than InsTableObject, and declares no DataTable
' attribute or Children override, unlike HistoryItem and Report. Every property except
' HLDIStateCode pairs a getter that returns its field with a setter that routes through
' SetFieldValue with the property's own name as a literal. The serialization callbacks are empty,
' so strings are written as they stand and nothing is filled in after reading. Members omit
' default values when serialized, except SexId and MaritalStatusId, which are always written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Namespace Objects.HLDIReporting

    ''' <summary>
    ''' An entry in a HLDI report
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReportItem
        Inherits InsPolicyDetailTableObject

#Region " Data "

        ' these columns are contained in the report table

        <DataField("record_type")>
        <DataMember(Name:="RecordType", EmitDefaultValue:=False)>
        Protected m_RecordType As String = String.Empty

        ' previous image record number
        <DataField("previmage_num")>
        <DataMember(Name:="PrevImageNum", EmitDefaultValue:=False)>
        Protected m_PrevImageNum As Integer

        ' from policy
        <DataField("policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        ' from policyversion
        <DataField("version_id")>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer

        ' from policyimage
        <DataField("teff_date")>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Protected m_TransactionEffectiveDate As InsDateTime

        ' from policyimage
        <DataField("texp_date")>
        <DataMember(Name:="TransactionExpirationDate", EmitDefaultValue:=False)>
        Protected m_TransactionExpirationDate As InsDateTime

        ' from policyimage
        <DataField("trans_date")>
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)>
        Protected m_TransactionDate As InsDateTime

        ' from policyimage
        <DataField("transtype_id")>
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
        Protected m_TransTypeId As Integer

        ' from policyimage
        <DataField("policystatuscode_id")>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
        Protected m_PolicyStatusCodeId As Integer

        ' from policyvehicle
        <DataField("vehicle_num")>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Protected m_VehicleNum As Integer

        ' from policyvehicle
        <DataField("year")>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Protected m_Year As Integer

        ' from policyvehicle
        <DataField("vin")>
        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Protected m_Vin As String = String.Empty

        ' from policyvehicle
        <DataField("bodytype_id")>
        <DataMember(Name:="BodyTypeId", EmitDefaultValue:=False)>
        Protected m_BodyTypeId As Integer

        ' from policyvehicle
        <DataField("multi_car")>
        <DataMember(Name:="MultiCar", EmitDefaultValue:=False)>
        Protected m_MultiCar As Boolean

        ' from policyvehicle
        <DataField("previous_image_vehicledetailstatuscode_id")>
        <DataMember(Name:="PrevImageVehicleDetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_PrevImageVehicleDetailStatusCodeId As Integer

        ' from policyvehicle
        <DataField("vehicledetailstatuscode_id")>
        <DataMember(Name:="VehicleDetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_VehicleDetailStatusCodeId As Integer

        ' from partyaddress
        <DataField("state_id")>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        ' from partyaddress
        <DataField("hldi_statecode", True)>
        <DataMember(Name:="HLDIStateCode", EmitDefaultValue:=False)>
        Protected m_HLDIStateCode As Integer
        ' from partyaddress
        <DataField("zip")>
        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Protected m_Zip As String = String.Empty

        ' from partyperson
        <DataField("sex_id")>
        <DataMember(Name:="SexId", EmitDefaultValue:=True)>
        Protected m_SexId As Integer = -1

        ' from partyperson
        <DataField("maritalstatus_id")>
        <DataMember(Name:="MaritalStatusId", EmitDefaultValue:=True)>
        Protected m_MaritalStatusId As Integer = -1

        ' from partyperson
        <DataField("birth_date")>
        <DataMember(Name:="BirthDate", EmitDefaultValue:=False)>
        Protected m_BirthDate As InsDateTime

        ' from policycoverage
        <DataField("coveragecode_id")>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        ' from policycoverage
        <DataField("subcoveragecode_id")>
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_SubCoverageCodeId As Integer

        ' from policycoverage
        <DataField("previous_image_coveragedetailstatuscode_id")>
        <DataMember(Name:="PrevImageCoverageDetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_PrevImageCoverageDetailStatusCodeId As Integer

        ' from policycoverage
        <DataField("coveragedetailstatuscode_id")>
        <DataMember(Name:="CoverageDetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageDetailStatusCodeId As Integer

        ' 'from policyvehiclecoverage
        <DataField("basecoveragecode_id")>
        <DataMember(Name:="BaseCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_BaseCoverageCodeId As Integer

        ' from policycoverage
        <DataField("perperson_limit")>
        <DataMember(Name:="PerPersonLimit", EmitDefaultValue:=False)>
        Private m_PerPersonLimit As Decimal

        ' from policycoverage
        <DataField("peroccur_limit")>
        <DataMember(Name:="PerOccurLimit", EmitDefaultValue:=False)>
        Private m_PerOccurLimit As Decimal

        ' from policycoverage
        <DataField("deductible")>
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)>
        Private m_Deductible As Decimal

        ' from winterfaceaccidentpolicy
        <DataField("class_code")>
        <DataMember(Name:="ClassCode", EmitDefaultValue:=False)>
        Protected m_ClassCode As String = String.Empty

        ' from winterfaceaccidentpolicy
        <DataField("territory_num")>
        <DataMember(Name:="TerritoryNum", EmitDefaultValue:=False)>
        Protected m_TerritoryNum As Integer

        ' from winterfaceaccidentpolicy
        <DataField("loss_date")>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Protected m_LossDate As InsDateTime

        ' from winterfaceaccidentpolicy
        <DataField("violation_text")>
        <DataMember(Name:="ViolationText", EmitDefaultValue:=False)>
        Protected m_ViolationText As String

        ' from policyvehiclecoverage
        <DataField("number_of_claimants")>
        <DataMember(Name:="NumberOfClaimants", EmitDefaultValue:=False)>
        Protected m_NumberOfClaimants As Integer

        ' from policyvehicle
        <DataField("total_loss_indicator")>
        <DataMember(Name:="TotalLossIndicator", EmitDefaultValue:=False)>
        Protected m_TotalLossIndicator As Boolean

        ' from claimclaimantfeature
        <DataField("claim_num")>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String

        ' from claimclaimantfeature
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNumber", EmitDefaultValue:=False)>
        Protected m_ClaimantNumber As Integer

        ' from claimant
        <DataField("claimanttype_id")>
        <DataMember(Name:="ClaimantTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimantTypeId As Integer

        ' from claimclaimantfeature
        <DataField("icd_10_diagnosis_code")>
        <DataMember(Name:="ICD10DiagnosisCode", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode As String = String.Empty

        ' from claimclaimantfeature
        <DataField("loss_amount")>
        <DataMember(Name:="LossAmount", EmitDefaultValue:=False)>
        Private m_LossAmount As Decimal

        ' from claimclaimantfeature
        <DataField("closed_without_pay")>
        <DataMember(Name:="ClosedWithoutPay", EmitDefaultValue:=False)>
        Protected m_ClosedWithoutPay As Boolean

#End Region

#Region " Properties "

        ''' <summary>
        ''' Starts as an empty string on a new item; for strings EmitDefaultValue drops only
        ''' Nothing, so an empty string is still written, while a Nothing assigned here is left out
        ''' and reads back as Nothing.
        ''' </summary>
        Public Property RecordType As String
            Get
                Return Me.m_RecordType
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_RecordType, value, "RecordType", True)
            End Set
        End Property

        ''' <summary>
        ''' Integer from previmage_num; 0 is omitted on serialization and reads back as 0.
        ''' </summary>
        Public Property PrevImageNum As Integer
            Get
                Return Me.m_PrevImageNum
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_PrevImageNum, value, "PrevImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no initializer, so a new item holds Nothing here until it is set, and Nothing stays
        ''' Nothing through serialization because no callback fills it in.
        ''' </summary>
        Public Property PolicyNumber As String
            Get
                Return Me.m_PolicyNumber
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer id mapped to version_id; the setter itself adds no range check before
        ''' calling SetFieldValue.
        ''' </summary>
        Public Property VersionId As Integer
            Get
                Return Me.m_VersionId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_VersionId, value, "VersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' TransactionEffectiveDate, TransactionExpirationDate and TransactionDate use InsDateTime
        ''' rather than the Date used in Report and HistoryItem, as do BirthDate and LossDate; each
        ''' setter passes the value on unchanged.
        ''' </summary>
        Public Property TransactionEffectiveDate As InsDateTime
            Get
                Return Me.m_TransactionEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Me.m_TransactionEffectiveDate, value, "TransactionEffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class relates this date to TransactionEffectiveDate; the two are stored
        ''' and set independently.
        ''' </summary>
        Public Property TransactionExpirationDate As InsDateTime
            Get
                Return Me.m_TransactionExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Me.m_TransactionExpirationDate, value, "TransactionExpirationDate", True)
            End Set
        End Property

        Public Property TransactionDate As InsDateTime
            Get
                Return Me.m_TransactionDate
            End Get

            Set(ByVal value As InsDateTime)
                SetFieldValue(Me.m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Like the other id properties, this is a plain Integer whose 0 value is omitted when
        ''' serialized.
        ''' </summary>
        Public Property TransTypeId As Integer
            Get
                Return Me.m_TransTypeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_TransTypeId, value, "TransTypeId", True)
            End Set
        End Property

        Public Property PolicyStatusCodeId As Integer
            Get
                Return Me.m_PolicyStatusCodeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_PolicyStatusCodeId, value, "PolicyStatusCodeId", True)
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return Me.m_VehicleNum
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Mapped to the column named year; a 0 year is left out of contract output.
        ''' </summary>
        Public Property Year As Integer
            Get
                Return Me.m_Year
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_Year, value, "Year", True)
            End Set
        End Property

        ''' <summary>
        ''' Starts as an empty string, like RecordType, Zip, ClassCode and ICD10DiagnosisCode; after
        ''' deserialization any of these is Nothing if the sender held Nothing, since initializers
        ''' do not run.
        ''' </summary>
        Public Property Vin As String
            Get
                Return Me.m_Vin
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_Vin, value, "Vin", True)
            End Set
        End Property

        Public Property BodyTypeId As Integer
            Get
                Return Me.m_BodyTypeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_BodyTypeId, value, "BodyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' False is the Boolean default, so it is omitted on write and reads back as False; only
        ''' True appears in contract output.
        ''' </summary>
        Public Property MultiCar As Boolean
            Get
                Return Me.m_MultiCar
            End Get

            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_MultiCar, value, "MultiCar", True)
            End Set
        End Property

        ''' <summary>
        ''' Holds the vehicle detail status code from the previous_image column, kept beside
        ''' VehicleDetailStatusCodeId so the previous and current codes travel in one record.
        ''' </summary>
        Public Property PrevImageVehicleDetailStatusCodeId As Integer
            Get
                Return Me.m_PrevImageVehicleDetailStatusCodeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_PrevImageVehicleDetailStatusCodeId, value, "PrevImageVehicleDetailStatusCodeId", True)
            End Set
        End Property

        Public Property VehicleDetailStatusCodeId As Integer
            Get
                Return Me.m_VehicleDetailStatusCodeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_VehicleDetailStatusCodeId, value, "VehicleDetailStatusCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Settable here, whereas the StateId on Report has no setter.
        ''' </summary>
        Public Property StateId As Integer
            Get
                Return Me.m_StateId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_StateId, value, "StateId", True)
            End Set
        End Property

        ''' <summary>
        ''' The only property in this class without a setter; its DataField carries the extra True
        ''' argument, as CompanyId and StateId do on Report, and the protected field can be changed
        ''' only from this class, a derived class or the serializers.
        ''' </summary>
        Public ReadOnly Property HLDIStateCode() As Integer
            Get
                Return Me.m_HLDIStateCode
            End Get

        End Property

        ''' <summary>
        ''' Kept as a string, so leading zeros such as those in 02134 survive; it starts as an empty
        ''' string on a new item.
        ''' </summary>
        Public Property Zip As String
            Get
                Return Me.m_Zip
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_Zip, value, "Zip", True)
            End Set
        End Property

        ''' <summary>
        ''' Starts at -1 on a new item, and EmitDefaultValue True writes the value even when it is
        ''' 0, so both -1 and 0 appear in contract output; if the member is absent from a stream, it
        ''' reads back as 0, not -1, because initializers do not run.
        ''' </summary>
        Public Property SexId As Integer
            Get
                Return Me.m_SexId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_SexId, value, "SexId", True)
            End Set
        End Property

        ''' <summary>
        ''' Follows the same rules as SexId: -1 on construction, always written, and 0 rather than
        ''' -1 when absent from the stream.
        ''' </summary>
        Public Property MaritalStatusId As Integer
            Get
                Return Me.m_MaritalStatusId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_MaritalStatusId, value, "MaritalStatusId", True)
            End Set
        End Property

        Public Property BirthDate As InsDateTime
            Get
                Return Me.m_BirthDate
            End Get

            Set(ByVal value As InsDateTime)
                SetFieldValue(Me.m_BirthDate, value, "BirthDate", True)
            End Set
        End Property

        ''' <summary>
        ''' CoverageCodeId and SubCoverageCodeId are stored independently, with no check here that
        ''' they belong together.
        ''' </summary>
        Public Property CoverageCodeId As Integer
            Get
                Return Me.m_CoverageCodeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property SubCoverageCodeId As Integer
            Get
                Return Me.m_SubCoverageCodeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_SubCoverageCodeId, value, "SubCoverageCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Mirrors the vehicle pair: the previous image's coverage detail status is kept beside the
        ''' current one in CoverageDetailStatusCodeId.
        ''' </summary>
        Public Property PrevImageCoverageDetailStatusCodeId As Integer
            Get
                Return Me.m_PrevImageCoverageDetailStatusCodeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_PrevImageCoverageDetailStatusCodeId, value, "PrevImageCoverageDetailStatusCodeId", True)
            End Set
        End Property

        Public Property CoverageDetailStatusCodeId As Integer
            Get
                Return Me.m_CoverageDetailStatusCodeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_CoverageDetailStatusCodeId, value, "CoverageDetailStatusCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Mapped to basecoveragecode_id; its inline comment names policyvehiclecoverage, while the
        ''' neighbouring coverage fields name policycoverage.
        ''' </summary>
        Public Property BaseCoverageCodeId As Integer
            Get
                Return Me.m_BaseCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_BaseCoverageCodeId, value, "BaseCoverageCodeId", True)
            End Set
        End Property
        ''' <summary>
        ''' Backed by a Private field, unlike most members, so derived classes must read and write
        ''' it through this property; a 0 limit is omitted on serialization.
        ''' </summary>
        Public Property PerPersonLimit As Decimal
            Get
                Return Me.m_PerPersonLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Me.m_PerPersonLimit, value, "PerPersonLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' A Decimal, so an amount such as 25000.50 keeps exact cents; it is stored apart from
        ''' PerPersonLimit, with no comparison between the two.
        ''' </summary>
        Public Property PerOccurLimit As Decimal
            Get
                Return Me.m_PerOccurLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Me.m_PerOccurLimit, value, "PerOccurLimit", True)
            End Set
        End Property
        ''' <summary>
        ''' Also backed by a Private field; 0 is the unset value and is not written.
        ''' </summary>
        Public Property Deductible As Decimal
            Get
                Return Me.m_Deductible
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Me.m_Deductible, value, "Deductible", True)
            End Set
        End Property

        ''' <summary>
        ''' Starts as an empty string, so an item never given a class code writes an empty element
        ''' rather than omitting the member.
        ''' </summary>
        Public Property ClassCode As String
            Get
                Return Me.m_ClassCode
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_ClassCode, value, "ClassCode", True)
            End Set
        End Property

        Public Property TerritoryNum As Integer
            Get
                Return Me.m_TerritoryNum
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_TerritoryNum, value, "TerritoryNum", True)
            End Set
        End Property

        Public Property LossDate As InsDateTime
            Get
                Return Me.m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Me.m_LossDate, value, "LossDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no initializer, so it is Nothing until assigned; a Nothing value is omitted when
        ''' serialized and stays Nothing after reading.
        ''' </summary>
        Public Property ViolationText As String
            Get
                Return Me.m_ViolationText
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_ViolationText, value, "ViolationText", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as given; nothing here ties it to ClaimantNumber or counts claimant records.
        ''' </summary>
        Public Property NumberOfClaimants As Integer
            Get
                Return Me.m_NumberOfClaimants
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_NumberOfClaimants, value, "NumberOfClaimants", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter reads the field without Me. and the setter calls Me.SetFieldValue; both forms
        ''' behave the same as in the other properties.
        ''' </summary>
        Public Property TotalLossIndicator As Boolean
            Get
                Return m_TotalLossIndicator
            End Get

            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_TotalLossIndicator, value, "TotalLossIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' Held as a String, unlike ClaimantNumber, which is an Integer; it starts as Nothing.
        ''' </summary>
        Public Property ClaimNumber As String
            Get
                Return Me.m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        Public Property ClaimantNumber As Integer
            Get
                Return Me.m_ClaimantNumber
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClaimantNumber, value, "ClaimantNumber", True)
            End Set
        End Property

        Public Property ClaimantTypeId As Integer
            Get
                Return Me.m_ClaimantTypeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClaimantTypeId, value, "ClaimantTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Starts as an empty string and is passed through unchanged; no format check is made here.
        ''' </summary>
        Public Property ICD10DiagnosisCode As String
            Get
                Return Me.m_ICD10DiagnosisCode
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_ICD10DiagnosisCode, value, "ICD10DiagnosisCode", True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by a Private Decimal field, like the limits; a 0 loss is omitted when serialized
        ''' and reads back as 0.
        ''' </summary>
        Public Property LossAmount As Decimal
            Get
                Return Me.m_LossAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Me.m_LossAmount, value, "LossAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Only True is written; False reads back as the Boolean default.
        ''' </summary>
        Public Property ClosedWithoutPay As Boolean
            Get
                Return Me.m_ClosedWithoutPay
            End Get

            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_ClosedWithoutPay, value, "ClosedWithoutPay", True)
            End Set
        End Property

#End Region

#Region " Object Model "
#End Region

#Region " Serialization Methods "

        ''' <summary>
        ''' Runs before writing but changes nothing, so strings go out as they are: empty strings
        ''' are written and Nothing is omitted.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs after writing and restores nothing, matching the hook above, which changed nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs after reading and fills in nothing, so string members missing from the stream stay
        ''' Nothing, including those that start as an empty string on construction.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region


    End Class
End Namespace
