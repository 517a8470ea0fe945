Imports Diamond.Common.Attributes
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable()>
    <KnownType(GetType([Policyholders]))>
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class ClaimAPlusPropertyData
        Inherits InsObject

        ''' <summary>
        ''' A new record starts with status -1 rather than 0. Deserialization does not run this
        ''' constructor, so -1 survives a round trip only because ClaimStatus is always written. A
        ''' payload without it reads back as 0.
        ''' </summary>
        Public Sub New()
            ' The implicit base constructor runs before this line. The value goes straight into
            ' the field instead of through the ClaimStatus setter, so SetFieldValue plays no part
            ' in setting the starting status.
            m_ClaimStatus = -1
        End Sub

#Region " Fields "
        ''' <summary>
        ''' With EmitDefaultValue False, 0 is left out of the payload and reads back as 0, so 0 and
        ''' absent cannot be told apart. The same holds for every Int32 and Decimal member below
        ''' except ClaimStatus and AgencyId.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimControlId")>
        Protected m_ClaimControlId As Int32

        ''' <summary>
        ''' Unlike ClaimControl, ClaimTransaction and VehicleOperator, this reference has no lazy
        ''' getter and is not registered in Children. LossLocation therefore returns Nothing until a
        ''' value is assigned or received. It also has no DataField attribute.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="LossLocation")>
        Protected m_LossLocation As Address

        ''' <summary>
        ''' Has no DataField attribute, like ClaimControlId, AddressId, ClaimAPlusOperatorId,
        ''' NameId, RelationshipId and VersionId. Only the DataMember name ties it to a payload.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusCoverageId")>
        Protected m_APlusCoverageId As Int32

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="AddressId")>
        Protected m_AddressId As Int32

        ''' <summary>
        ''' The String.Empty initializer applies only to objects built with New. For deserialized
        ''' objects, OnDeserializedMethod restores the empty text.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="AmBestNumber")>
        <DataField("am_best_number")>
        Protected m_AmBestNumber As String = String.Empty

        ''' <summary>
        ''' Has no initializer, so a new record holds Nothing here until it is set or serialized.
        ''' After either serialization callback it holds empty text.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="SourceID")>
        <DataField("clue_source")>
        Protected m_SourceID As String

        ''' <summary>
        ''' Has no initializer, and none of the serialization callbacks touches it. After reading,
        ''' the field holds what the payload carried, or its type's default if the member was
        ''' absent.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ReportedDate")>
        <DataField("reported_date")>
        Protected m_ReportedDate As InsDateTime

        ''' <summary>
        ''' The DataField name first_eff_date and the payload name PolicyInceptionDate are set
        ''' separately, so renaming one leaves the other unchanged.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="PolicyInceptionDate")>
        <DataField("first_eff_date")>
        Protected m_PolicyInceptionDate As InsDateTime

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="PolicyExpirationDate")>
        <DataField("exp_date")>
        Protected m_PolicyExpirationDate As InsDateTime

        ''' <summary>
        ''' Has no initializer, so a new record holds Nothing here, as SourceID does. It is still
        ''' one of the twelve fields the callbacks handle, so whitespace-only text such as " " never
        ''' reaches the payload.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="CustomerName")>
        <DataField("company_name")>
        Protected m_CustomerName As String

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimantNum")>
        <DataField("claimant_num")>
        Protected m_ClaimantNum As Int32

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimAPlusDispositionId")>
        <DataField("claimcluedisp_id")>
        Protected m_ClaimAPlusDispositionId As Int32

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimAPlusFaultId")>
        <DataField("claimcluefault_id")>
        Protected m_ClaimAPlusFaultId As Int32

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimAPlusOperatorId")>
        Protected m_ClaimAPlusOperatorId As Int32

        ''' <summary>
        ''' DateTime.MinValue counts as the default, so it is omitted on write and reads back as
        ''' MinValue.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusDate")>
        <DataField("clue_date")>
        Protected m_APlusDate As DateTime

        ''' <summary>
        ''' Starts as empty text. OnSerializingMethod nulls it when it is empty or whitespace, so an
        ''' unset code is never written, and OnDeserializedMethod turns an absent member back into
        ''' empty text. A round trip of "" therefore gives "".
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusCode")>
        <DataField("cluecode")>
        Protected m_APlusCode As String = String.Empty

        ''' <summary>
        ''' The same write-and-restore cycle as APlusCode applies here and to CoverageDescription,
        ''' CoverageCode, CurrentPolicy, FeatureStatus, Relation and SubExposureDescription. It does
        ''' not apply to the four type codes further down, which also start as empty text.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusDisposition")>
        <DataField("cluedisp")>
        Protected m_APlusDisposition As String = String.Empty

        ''' <summary>
        ''' Has no DataField attribute, unlike CoverageCode below, so only its payload name maps it.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="CoverageDescription")>
        Protected m_CoverageDescription As String = String.Empty

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="CoverageCode")>
        <DataField("coveragecode")>
        Protected m_CoverageCode As String = String.Empty

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="CoverageCodeId")>
        <DataField("coveragecode_id")>
        Protected m_CoverageCodeId As Int32

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="CurrentPolicy")>
        <DataField("current_policy")>
        Protected m_CurrentPolicy As String = String.Empty

        ''' <summary>
        ''' Has no DataField attribute, but the serialization callbacks handle it, so blank status
        ''' text is dropped on write and restored as empty text.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="FeatureStatus")>
        Protected m_FeatureStatus As String = String.Empty

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimExposureId")>
        <DataField("claimexposure_id")>
        Protected m_ClaimExposureId As Int32

        ''' <summary>
        ''' Held as Int32, not Boolean, so any integer can be stored. Only nonzero values appear in
        ''' the payload.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="InSubro")>
        <DataField("in_subro")>
        Protected m_InSubro As Int32

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="NameId")>
        Protected m_NameId As Int32

        ''' <summary>
        ''' Text kept next to the numeric RelationshipId as a separate field. Only the text form
        ''' goes through the blank-to-Nothing handling on write.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="Relation")>
        Protected m_Relation As String = String.Empty

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="RelationshipId")>
        Protected m_RelationshipId As Int32

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="SubExposureDescription")>
        <DataField("subexposure_dscr")>
        Protected m_SubExposureDescription As String = String.Empty

        ''' <summary>
        ''' This and the next three type codes are not handled by the serialization callbacks. Empty
        ''' text is written as an empty value. If the member is absent from a payload, the field
        ''' reads back as Nothing, because the String.Empty initializer does not run on
        ''' deserialization.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusLossTypeCode")>
        <DataField("apluslosstype_code")>
        Protected m_APlusLossTypeCode As String = String.Empty

        ''' <summary>
        ''' The DataField name apluscategorytype_code does not follow the member name
        ''' APlusCoverageTypeCode. Keep both in mind when mapping this field.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusCoverageTypeCode")>
        <DataField("apluscategorytype_code")>
        Protected m_APlusCoverageTypeCode As String = String.Empty

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusFaultTypeCode")>
        <DataField("aplusfaulttype_code")>
        Protected m_APlusFaultTypeCode As String = String.Empty

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusVehicleDispositionTypeCode")>
        <DataField("aplusvehicledispositiontype_code")>
        Protected m_APlusVehicleDispositionTypeCode As String = String.Empty

        ''' <summary>
        ''' Has no DataField attribute. Because the value is an Int32 written only when nonzero, a
        ''' version of 0 is not sent.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="VersionId")>
        Protected m_VersionId As Int32

        ''' <summary>
        ''' The DataField name ccr1_yesno_id shows this is held as a numeric id, not a Boolean. The
        ''' same holds for CCR2Indicator.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="CCR1Indicator")>
        <DataField("ccr1_yesno_id")>
        Protected m_CCR1Indicator As Int32

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="CCR2Indicator")>
        <DataField("ccr2_yesno_id")>
        Protected m_CCR2Indicator As Int32

        ''' <summary>
        ''' Held as Decimal, like the amounts and limits that follow, so a value such as 12.5 keeps
        ''' its exact decimal digits with no binary rounding.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="LiabilityPercentage")>
        <DataField("claimliabilitydecision_percentage")>
        Protected m_LiabilityPercentage As Decimal

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="DeductibleAppliedAmount")>
        <DataField("deductible_applied_amount")>
        Protected m_DeductibleAppliedAmount As Decimal

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="DeductibleAmount")>
        <DataField("deductible_amount")>
        Protected m_DeductibleAmount As Decimal

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="AggregatePolicyLimit")>
        <DataField("aggregate_limit")>
        Protected m_AggregatePolicyLimit As Decimal

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="PerOccurPolicyLimit")>
        <DataField("peroccur_limit")>
        Protected m_PerOccurPolicyLimit As Decimal

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="PerPersonPolicyLimit")>
        <DataField("perperson_limit")>
        Protected m_PerPersonPolicyLimit As Decimal

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="PaidExpenseAmount")>
        <DataField("paid_expense_amount")>
        Protected m_PaidExpenseAmount As Decimal

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="OutstandingLossAmount")>
        <DataField("outstanding_loss_amount")>
        Protected m_OutstandingLossAmount As Decimal

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="OutstandingExpenseAmount")>
        <DataField("outstanding_expense_amount")>
        Protected m_OutstandingExpenseAmount As Decimal

        ''' <summary>
        ''' This single id is stored apart from the FeatureCloseReasons collection declared further
        ''' down, and it has its own setter.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimFeatureCloseReasonId")>
        <DataField("claimfeatureclosereason_id")>
        Protected m_ClaimFeatureCloseReasonId As Int32

        ''' <summary>
        ''' Written even when 0, unlike the other numeric members, so a receiver can tell 0 from an
        ''' absent value. A fresh record therefore sends -1.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=True, Name:="ClaimStatus")>
        <DataField("claimstatus")>
        Protected m_ClaimStatus As Int32

        ''' <summary>
        ''' Always written, even when 0, the same as ClaimStatus.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=True, Name:="AgencyId")>
        <DataField("agency_id")>
        Protected m_AgencyId As Int32

        ''' <summary>
        ''' ASL and the two claimant codes start as Nothing and are not touched by the serialization
        ''' callbacks. A Nothing value is omitted on write and stays Nothing after reading.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ASL")>
        <DataField("asl")>
        Protected m_ASL As String

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimantInjuredBodyPartCode")>
        <DataField("bodypart_code")>
        Protected m_ClaimantInjuredBodyPartCode As String

        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimantCauseOfInjuryTypeCode")>
        <DataField("cause_of_injury_type_code")>
        Protected m_ClaimantCauseOfInjuryTypeCode As String

        ''' <summary>
        ''' Has no initializer, unlike the four type codes above, but the serialization callbacks do
        ''' handle it. A new record holds Nothing here, and after either callback it holds empty
        ''' text.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="APlusPolicyType")>
        <DataField("policy_type")>
        Protected m_APlusPolicyType As String

        ''' <summary>
        ''' Stays Nothing until the property getter runs. Serialization reads the field, not the
        ''' property, so an untouched child is omitted rather than sent as an empty object.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimControl")>
        Protected m_ClaimControl As ClaimControl

        ''' <summary>
        ''' Follows the same lazy pattern as ClaimControl. The field stays Nothing, and is left out
        ''' of the payload, until the ClaimTransaction getter or the Children list creates it.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="ClaimTransaction")>
        Protected m_ClaimTransaction As ClaimTransaction

        ''' <summary>
        ''' Third one-to-one child. Like the other two, it is registered in Children and is created
        ''' on first read of its property.
        ''' </summary>
        <DataMemberAttribute([EmitDefaultValue]:=False, Name:="VehicleOperator")>
        Protected m_VehicleOperator As VehicleOperator

#End Region

#Region " Public Properties "

        Public Property ClaimControlId() As Int32
            Get
                ' Returns the field as stored. A fresh record reads 0 here, as with every Int32
                ' member except ClaimStatus.
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                ' The name is passed to SetFieldValue as a literal string, so renaming the
                ' property does not update it.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property LossLocation() As Address
            Get
                Return m_LossLocation
            End Get
            Set(ByVal value As Address)
                ' Passes True as the last argument, as the scalar setters do, although this is an
                ' object reference. The child and collection setters further down pass False,
                ' except the one for FeatureCloseReasons.
                SetFieldValue(m_LossLocation, value, "LossLocation", True)
            End Set
        End Property

        Public Property APlusCoverageId() As Int32
            Get
                Return m_APlusCoverageId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_APlusCoverageId, value, "APlusCoverageId", True)
            End Set
        End Property

        Public Property AddressId() As Int32
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

        Public Property AmBestNumber() As String
            Get
                Return m_AmBestNumber
            End Get
            Set(ByVal value As String)
                ' Whatever SetFieldValue stores here, a Nothing value is turned into empty text by
                ' the next OnSerializedMethod or OnDeserializedMethod run.
                SetFieldValue(m_AmBestNumber, value, "AmBestNumber", True)
            End Set
        End Property

        Public Property SourceID() As String
            Get
                ' A new record returns Nothing here, but after the instance has been serialized or
                ' deserialized it returns empty text. Callers that read this property should
                ' handle both.
                Return m_SourceID
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SourceID, value, "SourceID", True)
            End Set
        End Property

        Public Property ReportedDate() As InsDateTime
            Get
                Return m_ReportedDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Assigned directly rather than through SetFieldValue. The setters of the two
                ' dates that follow do the same.
                m_ReportedDate = value
            End Set
        End Property

        Public Property PolicyInceptionDate() As InsDateTime
            Get
                Return m_PolicyInceptionDate
            End Get
            Set(ByVal value As InsDateTime)
                m_PolicyInceptionDate = value
            End Set
        End Property

        Public Property PolicyExpirationDate() As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                m_PolicyExpirationDate = value
            End Set
        End Property

        Public Property CustomerName() As String
            Get
                ' Like SourceID, returns Nothing on a new record and empty text once a
                ' serialization callback has run.
                Return m_CustomerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CustomerName, value, "CustomerName", True)
            End Set
        End Property

        Public Property ClaimantNum() As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimAPlusDispositionId() As Int32
            Get
                Return m_ClaimAPlusDispositionId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimAPlusDispositionId, value, "ClaimAPlusDispositionId", True)
            End Set
        End Property

        Public Property ClaimAPlusFaultId() As Int32
            Get
                Return m_ClaimAPlusFaultId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimAPlusFaultId, value, "ClaimAPlusFaultId", True)
            End Set
        End Property

        Public Property ClaimAPlusOperatorId() As Int32
            Get
                Return m_ClaimAPlusOperatorId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimAPlusOperatorId, value, "ClaimAPlusOperatorId", True)
            End Set
        End Property

        ''' <summary>
        ''' Date is the Visual Basic alias for DateTime, so the property type and the field type are
        ''' the same. An unset value reads as DateTime.MinValue.
        ''' </summary>
        Public Property APlusDate() As Date
            Get
                Return m_APlusDate
            End Get
            Set(ByVal value As Date)
                ' Goes through SetFieldValue, unlike the three InsDateTime date setters above.
                SetFieldValue(m_APlusDate, value, "APlusDate", True)
            End Set
        End Property

        Public Property APlusCode() As String
            Get
                Return m_APlusCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_APlusCode, value, "APlusCode", True)
            End Set
        End Property

        Public Property APlusDisposition() As String
            Get
                Return m_APlusDisposition
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_APlusDisposition, value, "APlusDisposition", True)
            End Set
        End Property

        Public Property CoverageDescription() As String
            Get
                Return m_CoverageDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageDescription, value, "CoverageDescription", True)
            End Set
        End Property

        Public Property CoverageCode() As String
            Get
                Return m_CoverageCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageCode, value, "CoverageCode", True)
            End Set
        End Property

        Public Property CoverageCodeId() As Int32
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property CurrentPolicy() As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CurrentPolicy, value, "CurrentPolicy", True)
            End Set
        End Property

        Public Property FeatureStatus() As String
            Get
                Return m_FeatureStatus
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FeatureStatus, value, "FeatureStatus", True)
            End Set
        End Property

        Public Property ClaimExposureId() As Int32
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimExposureId, value, "ClaimExposureId", True)
            End Set
        End Property

        Public Property InSubro() As Int32
            Get
                Return m_InSubro
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InSubro, value, "InSubro", True)
            End Set
        End Property

        Public Property NameId() As Int32
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property Relation() As String
            Get
                Return m_Relation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Relation, value, "Relation", True)
            End Set
        End Property

        Public Property RelationshipId() As Int32
            Get
                Return m_RelationshipId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_RelationshipId, value, "RelationshipId", True)
            End Set
        End Property

        Public Property SubExposureDescription() As String
            Get
                Return m_SubExposureDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SubExposureDescription, value, "SubExposureDescription", True)
            End Set
        End Property

        Public Property APlusLossTypeCode() As String
            Get
                Return m_APlusLossTypeCode
            End Get
            Set(ByVal value As String)
                ' Because the callbacks skip this code, assigning "" sends an empty value. Only a
                ' Nothing value keeps the member out of the payload.
                SetFieldValue(m_APlusLossTypeCode, value, "APlusLossTypeCode", True)
            End Set
        End Property

        Public Property APlusCoverageTypeCode() As String
            Get
                Return m_APlusCoverageTypeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_APlusCoverageTypeCode, value, "APlusCoverageTypeCode", True)
            End Set
        End Property

        Public Property APlusFaultTypeCode() As String
            Get
                Return m_APlusFaultTypeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_APlusFaultTypeCode, value, "APlusFaultTypeCode", True)
            End Set
        End Property

        Public Property APlusVehicleDispositionTypeCode() As String
            Get
                Return m_APlusVehicleDispositionTypeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_APlusVehicleDispositionTypeCode, value, "APlusVehicleDispositionTypeCode", True)
            End Set
        End Property

        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Int32)
                ' 0 is not written for this member, so a receiver cannot tell it from a version
                ' that was never set.
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        Public Property CCR1Indicator() As Int32
            Get
                Return m_CCR1Indicator
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_CCR1Indicator, value, "CCR1Indicator", True)
            End Set
        End Property

        Public Property CCR2Indicator() As Int32
            Get
                Return m_CCR2Indicator
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_CCR2Indicator, value, "CCR2Indicator", True)
            End Set
        End Property

        Public Property LiabilityPercentage() As Decimal
            Get
                Return m_LiabilityPercentage
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_LiabilityPercentage, value, "LiabilityPercentage", True)
            End Set
        End Property

        Public Property DeductibleAppliedAmount() As Decimal
            Get
                Return m_DeductibleAppliedAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_DeductibleAppliedAmount, value, "DeductibleAppliedAmount", True)
            End Set
        End Property

        Public Property DeductibleAmount() As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_DeductibleAmount, value, "DeductibleAmount", True)
            End Set
        End Property

        Public Property AggregatePolicyLimit() As Decimal
            Get
                Return m_AggregatePolicyLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_AggregatePolicyLimit, value, "AggregatePolicyLimit", True)
            End Set
        End Property

        Public Property PerOccurPolicyLimit() As Decimal
            Get
                Return m_PerOccurPolicyLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PerOccurPolicyLimit, value, "PerOccurPolicyLimit", True)
            End Set
        End Property

        Public Property PerPersonPolicyLimit() As Decimal
            Get
                Return m_PerPersonPolicyLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PerPersonPolicyLimit, value, "PerPersonPolicyLimit", True)
            End Set
        End Property

        Public Property PaidExpenseAmount() As Decimal
            Get
                Return m_PaidExpenseAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PaidExpenseAmount, value, "PaidExpenseAmount", True)
            End Set
        End Property

        Public Property OutstandingLossAmount() As Decimal
            Get
                Return m_OutstandingLossAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_OutstandingLossAmount, value, "OutstandingLossAmount", True)
            End Set
        End Property

        Public Property OutstandingExpenseAmount() As Decimal
            Get
                Return m_OutstandingExpenseAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_OutstandingExpenseAmount, value, "OutstandingExpenseAmount", True)
            End Set
        End Property

        Public Property ClaimFeatureCloseReasonId() As Int32
            Get
                Return m_ClaimFeatureCloseReasonId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimFeatureCloseReasonId, value, "ClaimFeatureCloseReasonId", True)
            End Set
        End Property

        Public Property ClaimStatus() As Int32
            Get
                ' Returns -1 on a record built with New and never assigned. A record read from a
                ' payload that left the member out returns 0.
                Return m_ClaimStatus
            End Get
            Set(ByVal value As Int32)
                ' Since this member is always written, assigning 0 here sends an explicit 0. It
                ' does not drop the member from the payload.
                SetFieldValue(m_ClaimStatus, value, "ClaimStatus", True)
            End Set
        End Property

        Public Property AgencyId() As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                ' As with ClaimStatus, 0 set here is written explicitly, so a fresh record sends
                ' AgencyId 0.
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property ASL() As String
            Get
                ' Can return Nothing. No initializer, getter default or callback ever turns it
                ' into empty text.
                Return m_ASL
            End Get
            Set(ByVal value As String)
                ' Assigning "" sends an empty member, because ASL is not in the callback lists.
                ' Only Nothing leaves it out.
                SetFieldValue(m_ASL, value, "ASL", True)
            End Set
        End Property

        Public Property ClaimantInjuredBodyPartCode() As String
            Get
                Return m_ClaimantInjuredBodyPartCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimantInjuredBodyPartCode, value, "ClaimantInjuredBodyPartCode", True)
            End Set
        End Property

        Public Property ClaimantCauseOfInjuryTypeCode() As String
            Get
                Return m_ClaimantCauseOfInjuryTypeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimantCauseOfInjuryTypeCode, value, "ClaimantCauseOfInjuryTypeCode", True)
            End Set
        End Property

        Public Property APlusPolicyType() As String
            Get
                Return m_APlusPolicyType
            End Get
            Set(ByVal value As String)
                ' This setter can store blank text, but the next serialization turns it into
                ' Nothing and then into empty text.
                SetFieldValue(m_APlusPolicyType, value, "APlusPolicyType", True)
            End Set
        End Property

        ''' <summary>
        ''' The field is declared inside the properties region, next to its property. Its payload
        ''' name is FeatureCloseReasons.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FeatureCloseReasons", EmitDefaultValue:=False)>
        Protected m_FeatureCloseReasons As InsCollection(Of FeatureCloseReasons)
        ''' <summary>
        ''' Never returns Nothing: the first read stores a new empty collection. Unlike the
        ''' one-to-one children, no ResetIsChanged call follows the creation.
        ''' </summary>
        Public Property FeatureCloseReasons() As InsCollection(Of FeatureCloseReasons)
            Get
                ' The same check also covers a deserialized instance whose payload left the member
                ' out, because the field then arrives as Nothing.
                If m_FeatureCloseReasons Is Nothing Then
                    m_FeatureCloseReasons = New InsCollection(Of FeatureCloseReasons)()
                End If
                Return m_FeatureCloseReasons
            End Get
            Set(value As InsCollection(Of FeatureCloseReasons))
                ' Passes True as the last argument, unlike the Policyholders collection setter,
                ' which passes False. This collection is also not registered in Children, so that
                ' list does not reach it.
                SetFieldValue(m_FeatureCloseReasons, value, "ClaimFeatureCloseReasons", True)
            End Set
        End Property


        Public Property ClaimControl() As ClaimControl
            Get
                ' Also runs on a deserialized instance whose payload had no ClaimControl, because
                ' deserialization leaves the field Nothing.
                If m_ClaimControl Is Nothing Then
                    ' create a default object and instruct to reset IsChanged
                    m_ClaimControl = New ClaimControl()
                    ' Without this reset, merely reading the property could leave behind a default
                    ' child that reports itself as changed.
                    m_ClaimControl.ResetIsChanged()
                End If
                ' The same instance is returned on every later read, so changes made through the
                ' returned object stay on this record.
                Return m_ClaimControl
            End Get
            Set(ByVal value As ClaimControl)
                ' one-to-one struct property
                SetFieldValue(m_ClaimControl, value, "ClaimControl", False)
            End Set
        End Property

        Public Property ClaimTransaction() As ClaimTransaction
            Get
                ' Same create-and-reset step as ClaimControl. Without the reset, merely reading
                ' the property could leave a default child that reports itself as changed.
                If m_ClaimTransaction Is Nothing Then
                    ' create a default object and instruct to reset IsChanged
                    m_ClaimTransaction = New ClaimTransaction()
                    m_ClaimTransaction.ResetIsChanged()
                End If
                Return m_ClaimTransaction
            End Get
            Set(value As ClaimTransaction)
                ' one-to-one struct property
                SetFieldValue(m_ClaimTransaction, value, "ClaimTransaction", False)
            End Set
        End Property
        ''' <summary>
        ''' The class-level KnownType attribute names this element type for the data contract
        ''' serializer.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Policyholders", EmitDefaultValue:=False)>
        Protected m_Policyholders As InsCollection(Of Policyholders)

        Public Property Policyholders() As InsCollection(Of Policyholders)
            Get
                ' Never returns Nothing: the first read creates an empty collection and keeps it.
                If m_Policyholders Is Nothing Then m_Policyholders = New InsCollection(Of Policyholders)()
                ' Returns the stored collection, so items added through the returned object stay
                ' on this record and are serialized with it.
                Return m_Policyholders
            End Get
            Set(ByVal value As InsCollection(Of Policyholders))
                ' define a one-to-many collection
                SetFieldValue(m_Policyholders, value, "Policyholders", False)
            End Set
        End Property

        Public Property VehicleOperator() As VehicleOperator
            Get
                ' Same lazy creation and reset as the other one-to-one children. A deserialized
                ' record without this member gets its default here on first read.
                If m_VehicleOperator Is Nothing Then
                    ' create a default object and instruct to reset IsChanged
                    m_VehicleOperator = New VehicleOperator()
                    m_VehicleOperator.ResetIsChanged()
                End If
                Return m_VehicleOperator
            End Get
            Set(value As VehicleOperator)
                ' one-to-one struct property
                SetFieldValue(m_VehicleOperator, value, "VehicleOperator", False)
            End Set
        End Property
#End Region

#Region " Children "
        ''' <summary>
        ''' Contains a collection of child objects.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ClaimAPlusPropertyData)
        ''' <summary>
        ''' Gets the collection of child objects.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance and cached. The field is NonSerialized and is not a data
                ' member, so a deserialized instance rebuilds the list here on first access.
                If m_Children Is Nothing Then
                    ' Receives the base class's Children when it is built. The four entries added
                    ' below are the ones this class contributes.
                    m_Children = New Children(Of ClaimAPlusPropertyData)(MyBase.Children)

                    ' Each entry reads through the public property. Fetching a child through this
                    ' list therefore creates and keeps the default object the getter supplies when
                    ' the field is Nothing.
                    m_Children.Add(Of ClaimControl)(
                        "ClaimControl",
                        Function(x) x.ClaimControl,
                        Sub(x, y) x.ClaimControl = y
                        )

                    ' Reading this entry goes through the ClaimTransaction getter, so it creates
                    ' the child if the field is Nothing. Writing it goes through the property
                    ' setter and so through SetFieldValue with False.
                    m_Children.Add(Of ClaimTransaction)(
                        "ClaimTransaction",
                        Function(x) x.ClaimTransaction,
                        Sub(x, y) x.ClaimTransaction = y
                        )
                    ' The entry type is the collection, not a single Policyholders item. Its
                    ' getter creates an empty collection on first access, so this entry never
                    ' yields Nothing.
                    m_Children.Add(Of InsCollection(Of [Policyholders]))(
                        "Policyholders",
                        Function(x) x.Policyholders,
                        Sub(x, y) x.Policyholders = y
                        )

                    ' Last registered child. The entry names match the property names, but each
                    ' string is a literal, so renaming a property does not update it.
                    m_Children.Add(Of VehicleOperator)(
                        "VehicleOperator",
                        Function(x) x.VehicleOperator,
                        Sub(x, y) x.VehicleOperator = y
                        )

                End If

                ' The cached typed list is returned as the base Children type the override
                ' declares.
                Return m_Children
            End Get
        End Property
#End Region
#Region " Serialization "

        ''' <summary>
        ''' Runs before writing. Whitespace-only text in these twelve fields is set to Nothing so
        ''' that EmitDefaultValue False leaves the member out of the payload. For example, a value
        ''' of "  " is omitted and afterwards holds "", so the original whitespace is not kept on
        ''' either side.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' cleanup unnecessary object data
            ' turn empty strings into nulls
            If String.IsNullOrWhiteSpace(m_AmBestNumber) Then m_AmBestNumber = Nothing
            ' Needed because SourceID may still be Nothing on a new record. A Nothing value passes
            ' the test and is assigned Nothing again, so it stays omitted.
            If String.IsNullOrWhiteSpace(m_SourceID) Then m_SourceID = Nothing
            ' For example, a CustomerName of "   " becomes Nothing here and is not written.
            ' OnSerializedMethod then leaves it as "".
            If String.IsNullOrWhiteSpace(m_CustomerName) Then m_CustomerName = Nothing
            If String.IsNullOrWhiteSpace(m_APlusCode) Then m_APlusCode = Nothing
            If String.IsNullOrWhiteSpace(m_APlusDisposition) Then m_APlusDisposition = Nothing
            If String.IsNullOrWhiteSpace(m_CoverageDescription) Then m_CoverageDescription = Nothing
            If String.IsNullOrWhiteSpace(m_CoverageCode) Then m_CoverageCode = Nothing
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
            If String.IsNullOrWhiteSpace(m_FeatureStatus) Then m_FeatureStatus = Nothing
            If String.IsNullOrWhiteSpace(m_Relation) Then m_Relation = Nothing
            If String.IsNullOrWhiteSpace(m_SubExposureDescription) Then m_SubExposureDescription = Nothing
            ' APlusPolicyType is the only field handled here that is not declared with an
            ' initializer among the text fields above. Its blank values are dropped the same way.
            If String.IsNullOrWhiteSpace(m_APlusPolicyType) Then m_APlusPolicyType = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing so the same instance stays usable. Fields nulled above become empty
        ''' text, and so do fields that were already Nothing before serializing. These assignments
        ''' go straight to the fields, not through SetFieldValue.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' restore object state (in case the instance is not discarded)
            ' turn nulls back into empty strings   
            If m_AmBestNumber Is Nothing Then m_AmBestNumber = String.Empty
            ' Fields that hold real text are left as they are. Only Nothing values change, so a
            ' SourceID of "ABC" keeps "ABC".
            If m_SourceID Is Nothing Then m_SourceID = String.Empty
            If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
            If m_APlusCode Is Nothing Then m_APlusCode = String.Empty
            If m_APlusDisposition Is Nothing Then m_APlusDisposition = String.Empty
            If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
            If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_FeatureStatus Is Nothing Then m_FeatureStatus = String.Empty
            If m_Relation Is Nothing Then m_Relation = String.Empty
            If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
            ' After this runs, every one of the twelve fields holds a non-Nothing string, even if
            ' it started as Nothing on a new record.
            If m_APlusPolicyType Is Nothing Then m_APlusPolicyType = String.Empty
        End Sub

        ''' <summary>
        ''' Needed because deserialization skips both the constructor and the field initializers, so
        ''' omitted members arrive as Nothing. This covers the same twelve fields as the write side;
        ''' every other member keeps whatever was received.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' set default value for some properties (for backward compatibility)
            ' turn nulls back into empty strings   
            If m_AmBestNumber Is Nothing Then m_AmBestNumber = String.Empty
            ' A payload that leaves SourceID out, or one where the writer nulled blank text, gives
            ' "" here. That is the same value the sending instance held after its own
            ' OnSerializedMethod.
            If m_SourceID Is Nothing Then m_SourceID = String.Empty
            If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
            If m_APlusCode Is Nothing Then m_APlusCode = String.Empty
            If m_APlusDisposition Is Nothing Then m_APlusDisposition = String.Empty
            If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
            If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_FeatureStatus Is Nothing Then m_FeatureStatus = String.Empty
            If m_Relation Is Nothing Then m_Relation = String.Empty
            If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
            ' The last of the twelve fields. The four type codes, ASL and the two claimant codes
            ' are not in this list and can stay Nothing after reading.
            If m_APlusPolicyType Is Nothing Then m_APlusPolicyType = String.Empty
        End Sub

#End Region

    End Class
End Namespace
