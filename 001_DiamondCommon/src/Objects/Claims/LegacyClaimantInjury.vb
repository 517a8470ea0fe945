' Holds one claimant's injury details as a serializable data object that only stores values and
' has no other behaviour. Each value lives in a protected field marked as a data member, and a
' matching public property reads and writes it. Because every member sets EmitDefaultValue:=False,
' data contract serialization leaves out any field still at its type default: 0, False, Nothing,
' DateTime.MinValue, or the YesNo member whose value is 0. Four text properties turn a missing
' value into an empty string when read. All other properties pass their field through unchanged,
' so no call order is needed.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Objects.Claims
    ''' <summary>
    ''' The class carries both the Serializable and DataContract attributes. Binary formatters copy
    ''' every field, while the data contract serializer writes only members marked DataMember. Every
    ''' field here carries that mark, so both routes see the same data. The contract name is given
    ''' explicitly, so renaming the class leaves the serialized element name unchanged.
    ''' </summary>
    <Serializable(), DataContract(Name:="LegacyClaimantInjury", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LegacyClaimantInjury

        ''' <summary>
        ''' Each member name is set explicitly and matches the property name without the m_ prefix.
        ''' The field itself can be renamed freely. Changing a Name string, however, changes the
        ''' element a peer expects, and older payloads would then leave that field unset on arrival.
        ''' </summary>
        <DataMember(Name:="InjuryDescription", EmitDefaultValue:=False)>
        Protected m_InjuryDescription As String = String.Empty

        ''' <summary>
        ''' Byte limits the category to 0 through 255. Converting a larger Integer to Byte, as CByte
        ''' does, throws OverflowException in the caller before the setter runs. A stored 0 is the
        ''' default and is not serialized.
        ''' </summary>
        <DataMember(Name:="InjuryTypeCategoryId", EmitDefaultValue:=False)>
        Protected m_InjuryTypeCategoryId As Byte

        ''' <summary>
        ''' The identifier fields are plain Integers, and 0 is both their starting value and the
        ''' value that is not sent. Nothing here checks that a nature id belongs to the category id
        ''' stored beside it, so callers keep the pair consistent.
        ''' </summary>
        <DataMember(Name:="ClaimantNatureOfInjuryId", EmitDefaultValue:=False)>
        Protected m_ClaimantNatureOfInjuryId As Integer

        ''' <summary>
        ''' The category field is independent of the nature id above. Setting one never changes or
        ''' resets the other.
        ''' </summary>
        <DataMember(Name:="ClaimantNatureOfInjuryCategoryId", EmitDefaultValue:=False)>
        Protected m_ClaimantNatureOfInjuryCategoryId As Integer

        ''' <summary>
        ''' This id is a bare Integer rather than an enum, so any value, including negatives, is
        ''' stored and sent unchecked.
        ''' </summary>
        <DataMember(Name:="MedicareProductLiabilityTypeId", EmitDefaultValue:=False)>
        Protected m_MedicareProductLiabilityTypeId As Integer

        ''' <summary>
        ''' Permanency is free text rather than an id. Like the other strings, its empty starting
        ''' value is serialized, while Nothing is not.
        ''' </summary>
        <DataMember(Name:="Permanency", EmitDefaultValue:=False)>
        Protected m_Permanency As String = String.Empty

        <DataMember(Name:="InjurySummary", EmitDefaultValue:=False)>
        Protected m_InjurySummary As String = String.Empty

        ''' <summary>
        ''' IMEResults is kept as one free-text string with no length limit or structure imposed
        ''' here.
        ''' </summary>
        <DataMember(Name:="IMEResults", EmitDefaultValue:=False)>
        Protected m_IMEResults As String = String.Empty

        ''' <summary>
        ''' Nineteen ICD9 slots and nineteen ICD10 slots follow as fixed, numbered fields rather
        ''' than a collection. Nothing here orders them, closes gaps, or ties an ICD9 slot to the
        ''' ICD10 slot of the same number. The code that fills them decides which slots are used.
        ''' </summary>
        <DataMember(Name:="ICD9DiagnosisCode1", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode1 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode2", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode2 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode3", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode3 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode4", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode4 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode5", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode5 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode6", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode6 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode7", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode7 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode8", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode8 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode9", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode9 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode10", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode10 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode11", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode11 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode12", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode12 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode13", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode13 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode14", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode14 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode15", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode15 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode16", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode16 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode17", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode17 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode18", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode18 As String = String.Empty

        <DataMember(Name:="ICD9DiagnosisCode19", EmitDefaultValue:=False)>
        Protected m_ICD9DiagnosisCode19 As String = String.Empty

        ''' <summary>
        ''' The ICD10 set mirrors the ICD9 set one for one in name pattern and count. Changing the
        ''' number of slots therefore means editing both sets, in the fields and in the properties,
        ''' and adding matching member names.
        ''' </summary>
        <DataMember(Name:="ICD10DiagnosisCode1", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode1 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode2", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode2 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode3", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode3 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode4", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode4 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode5", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode5 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode6", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode6 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode7", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode7 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode8", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode8 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode9", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode9 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode10", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode10 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode11", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode11 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode12", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode12 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode13", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode13 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode14", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode14 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode15", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode15 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode16", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode16 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode17", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode17 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode18", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode18 As String = String.Empty

        <DataMember(Name:="ICD10DiagnosisCode19", EmitDefaultValue:=False)>
        Protected m_ICD10DiagnosisCode19 As String = String.Empty

        ''' <summary>
        ''' The product fields are free text with no link to MedicareProductLiabilityTypeId. Whether
        ''' they are filled for a given liability type is left to the caller.
        ''' </summary>
        <DataMember(Name:="ProductAllegedHarm", EmitDefaultValue:=False)>
        Protected m_ProductAllegedHarm As String = String.Empty

        <DataMember(Name:="ProductManufacturer", EmitDefaultValue:=False)>
        Protected m_ProductManufacturer As String = String.Empty

        <DataMember(Name:="ProductBrandName", EmitDefaultValue:=False)>
        Protected m_ProductBrandName As String = String.Empty

        <DataMember(Name:="ProductGenericName", EmitDefaultValue:=False)>
        Protected m_ProductGenericName As String = String.Empty

        <DataMember(Name:="AllegedCauseOfInjury", EmitDefaultValue:=False)>
        Protected m_AllegedCauseOfInjury As String = String.Empty

        ''' <summary>
        ''' An unset DateOfDeath holds DateTime.MinValue, the default, which the serializer skips. A
        ''' receiver then also sees MinValue, so MinValue is the only way this class marks "no
        ''' date".
        ''' </summary>
        <DataMember(Name:="DateOfDeath", EmitDefaultValue:=False)>
        Protected m_DateOfDeath As DateTime

        ''' <summary>
        ''' The cause-of-injury values come as an id and a category id stored side by side, with no
        ''' check between them.
        ''' </summary>
        <DataMember(Name:="ClaimantCauseOfInjuryTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimantCauseOfInjuryTypeId As Integer

        <DataMember(Name:="ClaimantCauseOfInjuryCategoryTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimantCauseOfInjuryCategoryTypeId As Integer

        ''' <summary>
        ''' The injured body part follows the same pattern of id plus category id, each sent only
        ''' when nonzero.
        ''' </summary>
        <DataMember(Name:="ClaimantInjuredBodyPartId", EmitDefaultValue:=False)>
        Protected m_ClaimantInjuredBodyPartId As Integer

        <DataMember(Name:="ClaimantInjuredBodyPartCategoryId", EmitDefaultValue:=False)>
        Protected m_ClaimantInjuredBodyPartCategoryId As Integer

        ''' <summary>
        ''' Boolean flags are omitted when False. To a receiver, a sender that leaves a flag out and
        ''' one that sends False look the same.
        ''' </summary>
        <DataMember(Name:="DeathResultOfInjury", EmitDefaultValue:=False)>
        Protected m_DeathResultOfInjury As Boolean

        ''' <summary>
        ''' The member name keeps the spelling AbulanceServiceUsed. That spelling is part of the
        ''' contract, so changing it changes the element peers look for and drops the value from
        ''' older payloads.
        ''' </summary>
        <DataMember(Name:="AbulanceServiceUsed", EmitDefaultValue:=False)>
        Protected m_AbulanceServiceUsed As Boolean

        ''' <summary>
        ''' This flag and VehicleInsuredOccupiedDamaged are stored independently, with no rule tying
        ''' them to other fields.
        ''' </summary>
        <DataMember(Name:="DisabledAsAResultOfAccident", EmitDefaultValue:=False)>
        Protected m_DisabledAsAResultOfAccident As Boolean

        <DataMember(Name:="VehicleInsuredOccupiedDamaged", EmitDefaultValue:=False)>
        Protected m_VehicleInsuredOccupiedDamaged As Boolean

        ''' <summary>
        ''' PreExistingDisablityYesNoId is typed by the shared YesNo enum rather than Boolean.
        ''' Whichever YesNo member has value 0 is the default and is not serialized. The spelling in
        ''' the member name is part of the contract as well.
        ''' </summary>
        <DataMember(Name:="PreExistingDisablityYesNoId", EmitDefaultValue:=False)>
        Protected m_PreExistingDisablityYesNoId As YesNo

        ''' <summary>
        ''' InjuryDescription, Permanency, InjurySummary and IMEResults are the only properties that
        ''' replace Nothing when read.
        ''' </summary>
        Public Property InjuryDescription() As String
            Get
                ' The data contract serializer builds objects without running field initializers,
                ' so a description missing from the payload leaves the field Nothing. This line
                ' stores String.Empty back into the field. After the first read, the next
                ' serialization writes an empty element where the incoming payload had none.
                If m_InjuryDescription Is Nothing Then m_InjuryDescription = String.Empty
                Return m_InjuryDescription
            End Get
            Set(ByVal value As String)
                ' The setter accepts Nothing as given. The getter hides it, so callers reading
                ' through the property never see Nothing, but subclasses reading the protected
                ' field directly can.
                m_InjuryDescription = value
            End Set
        End Property
        ''' <summary>
        ''' This is a plain pass-through. No category values are validated, and any Byte, including
        ''' 0, is accepted.
        ''' </summary>
        Public Property InjuryTypeCategoryId() As Byte
            Get
                Return m_InjuryTypeCategoryId
            End Get
            Set(ByVal value As Byte)
                m_InjuryTypeCategoryId = value
            End Set
        End Property
        ''' <summary>
        ''' Reading and writing here never touches ClaimantNatureOfInjuryCategoryId.
        ''' </summary>
        Public Property ClaimantNatureOfInjuryId() As Integer
            Get
                Return m_ClaimantNatureOfInjuryId
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNatureOfInjuryId = value
            End Set
        End Property
        Public Property ClaimantNatureOfInjuryCategoryId() As Integer
            Get
                Return m_ClaimantNatureOfInjuryCategoryId
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNatureOfInjuryCategoryId = value
            End Set
        End Property

        ''' <summary>
        ''' Any Integer is accepted here. The class holds no list of valid liability types.
        ''' </summary>
        Public Property MedicareProductLiabilityTypeId() As Integer
            Get
                Return m_MedicareProductLiabilityTypeId
            End Get
            Set(ByVal value As Integer)
                m_MedicareProductLiabilityTypeId = value
            End Set
        End Property

        Public Property Permanency() As String
            Get
                ' This uses the same coalescing as InjuryDescription: reading Permanency writes
                ' String.Empty into the field when the field holds Nothing.
                If m_Permanency Is Nothing Then m_Permanency = String.Empty
                Return m_Permanency
            End Get
            Set(ByVal value As String)
                m_Permanency = value
            End Set
        End Property
        Public Property InjurySummary() As String
            Get
                ' Reading InjurySummary also normalises its field. For example, a payload without
                ' InjurySummary is deserialized with Nothing, a read returns "", and
                ' re-serializing then sends an empty InjurySummary element.
                If m_InjurySummary Is Nothing Then m_InjurySummary = String.Empty
                Return m_InjurySummary
            End Get
            Set(ByVal value As String)
                m_InjurySummary = value
            End Set
        End Property
        Public Property IMEResults() As String
            Get
                ' IMEResults follows the same rule and is the last of the four coalescing text
                ' properties.
                If m_IMEResults Is Nothing Then m_IMEResults = String.Empty
                Return m_IMEResults
            End Get
            Set(ByVal value As String)
                m_IMEResults = value
            End Set
        End Property
        ''' <summary>
        ''' Unlike the four properties above, the ICD9 getters return the field directly. A slot
        ''' missing from a deserialized payload comes back as Nothing, while a new instance returns
        ''' String.Empty, so callers testing for a blank slot must handle both.
        ''' </summary>
        Public Property ICD9DiagnosisCode1() As String
            Get
                Return m_ICD9DiagnosisCode1
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode1 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode2() As String
            Get
                Return m_ICD9DiagnosisCode2
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode2 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode3() As String
            Get
                Return m_ICD9DiagnosisCode3
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode3 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode4() As String
            Get
                Return m_ICD9DiagnosisCode4
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode4 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode5() As String
            Get
                Return m_ICD9DiagnosisCode5
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode5 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode6() As String
            Get
                Return m_ICD9DiagnosisCode6
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode6 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode7() As String
            Get
                Return m_ICD9DiagnosisCode7
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode7 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode8() As String
            Get
                Return m_ICD9DiagnosisCode8
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode8 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode9() As String
            Get
                Return m_ICD9DiagnosisCode9
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode9 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode10() As String
            Get
                Return m_ICD9DiagnosisCode10
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode10 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode11() As String
            Get
                Return m_ICD9DiagnosisCode11
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode11 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode12() As String
            Get
                Return m_ICD9DiagnosisCode12
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode12 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode13() As String
            Get
                Return m_ICD9DiagnosisCode13
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode13 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode14() As String
            Get
                Return m_ICD9DiagnosisCode14
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode14 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode15() As String
            Get
                Return m_ICD9DiagnosisCode15
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode15 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode16() As String
            Get
                Return m_ICD9DiagnosisCode16
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode16 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode17() As String
            Get
                Return m_ICD9DiagnosisCode17
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode17 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode18() As String
            Get
                Return m_ICD9DiagnosisCode18
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode18 = value
            End Set
        End Property
        Public Property ICD9DiagnosisCode19() As String
            Get
                Return m_ICD9DiagnosisCode19
            End Get
            Set(ByVal value As String)
                m_ICD9DiagnosisCode19 = value
            End Set
        End Property
        ''' <summary>
        ''' The ICD10 getters behave the same way as the ICD9 ones: Nothing after deserializing an
        ''' absent slot, and String.Empty on a new instance.
        ''' </summary>
        Public Property ICD10DiagnosisCode1() As String
            Get
                Return m_ICD10DiagnosisCode1
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode1 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode2() As String
            Get
                Return m_ICD10DiagnosisCode2
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode2 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode3() As String
            Get
                Return m_ICD10DiagnosisCode3
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode3 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode4() As String
            Get
                Return m_ICD10DiagnosisCode4
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode4 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode5() As String
            Get
                Return m_ICD10DiagnosisCode5
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode5 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode6() As String
            Get
                Return m_ICD10DiagnosisCode6
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode6 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode7() As String
            Get
                Return m_ICD10DiagnosisCode7
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode7 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode8() As String
            Get
                Return m_ICD10DiagnosisCode8
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode8 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode9() As String
            Get
                Return m_ICD10DiagnosisCode9
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode9 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode10() As String
            Get
                Return m_ICD10DiagnosisCode10
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode10 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode11() As String
            Get
                Return m_ICD10DiagnosisCode11
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode11 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode12() As String
            Get
                Return m_ICD10DiagnosisCode12
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode12 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode13() As String
            Get
                Return m_ICD10DiagnosisCode13
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode13 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode14() As String
            Get
                Return m_ICD10DiagnosisCode14
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode14 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode15() As String
            Get
                Return m_ICD10DiagnosisCode15
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode15 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode16() As String
            Get
                Return m_ICD10DiagnosisCode16
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode16 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode17() As String
            Get
                Return m_ICD10DiagnosisCode17
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode17 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode18() As String
            Get
                Return m_ICD10DiagnosisCode18
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode18 = value
            End Set
        End Property
        Public Property ICD10DiagnosisCode19() As String
            Get
                Return m_ICD10DiagnosisCode19
            End Get
            Set(ByVal value As String)
                m_ICD10DiagnosisCode19 = value
            End Set
        End Property
        ''' <summary>
        ''' The product and alleged-cause text properties also return their fields unchanged, so
        ''' they can yield Nothing after deserialization.
        ''' </summary>
        Public Property ProductAllegedHarm() As String
            Get
                Return m_ProductAllegedHarm
            End Get
            Set(ByVal value As String)
                m_ProductAllegedHarm = value
            End Set
        End Property
        Public Property ProductManufacturer() As String
            Get
                Return m_ProductManufacturer
            End Get
            Set(ByVal value As String)
                m_ProductManufacturer = value
            End Set
        End Property
        Public Property ProductBrandName() As String
            Get
                Return m_ProductBrandName
            End Get
            Set(ByVal value As String)
                m_ProductBrandName = value
            End Set
        End Property
        Public Property ProductGenericName() As String
            Get
                Return m_ProductGenericName
            End Get
            Set(ByVal value As String)
                m_ProductGenericName = value
            End Set
        End Property
        Public Property AllegedCauseOfInjury() As String
            Get
                Return m_AllegedCauseOfInjury
            End Get
            Set(ByVal value As String)
                m_AllegedCauseOfInjury = value
            End Set
        End Property
        ''' <summary>
        ''' For example, a new instance returns DateTime.MinValue here. Setting a real date includes
        ''' it in the next payload, and setting it back to MinValue makes the date disappear again.
        ''' </summary>
        Public Property DateOfDeath() As DateTime
            Get
                Return m_DateOfDeath
            End Get
            Set(ByVal value As DateTime)
                m_DateOfDeath = value
            End Set
        End Property
        ''' <summary>
        ''' This property and its category companion accept any Integer and do not check each other.
        ''' </summary>
        Public Property ClaimantCauseOfInjuryTypeId() As Integer
            Get
                Return m_ClaimantCauseOfInjuryTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimantCauseOfInjuryTypeId = value
            End Set
        End Property
        Public Property ClaimantCauseOfInjuryCategoryTypeId() As Integer
            Get
                Return m_ClaimantCauseOfInjuryCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimantCauseOfInjuryCategoryTypeId = value
            End Set
        End Property
        ''' <summary>
        ''' The body-part id and category id are set separately; neither setter updates the other.
        ''' </summary>
        Public Property ClaimantInjuredBodyPartId() As Integer
            Get
                Return m_ClaimantInjuredBodyPartId
            End Get
            Set(ByVal value As Integer)
                m_ClaimantInjuredBodyPartId = value
            End Set
        End Property
        Public Property ClaimantInjuredBodyPartCategoryId() As Integer
            Get
                Return m_ClaimantInjuredBodyPartCategoryId
            End Get
            Set(ByVal value As Integer)
                m_ClaimantInjuredBodyPartCategoryId = value
            End Set
        End Property
        ''' <summary>
        ''' DeathResultOfInjury is stored on its own. Setting it does not set or clear DateOfDeath,
        ''' and setting DateOfDeath does not set this flag.
        ''' </summary>
        Public Property DeathResultOfInjury() As Boolean
            Get
                Return m_DeathResultOfInjury
            End Get
            Set(ByVal value As Boolean)
                m_DeathResultOfInjury = value
            End Set
        End Property
        ''' <summary>
        ''' The property name carries the same spelling as its data member, so the two stay aligned
        ''' if either is ever changed.
        ''' </summary>
        Public Property AbulanceServiceUsed() As Boolean
            Get
                Return m_AbulanceServiceUsed
            End Get
            Set(ByVal value As Boolean)
                m_AbulanceServiceUsed = value
            End Set
        End Property
        Public Property DisabledAsAResultOfAccident() As Boolean
            Get
                Return m_DisabledAsAResultOfAccident
            End Get
            Set(ByVal value As Boolean)
                m_DisabledAsAResultOfAccident = value
            End Set
        End Property
        Public Property VehicleInsuredOccupiedDamaged() As Boolean
            Get
                Return m_VehicleInsuredOccupiedDamaged
            End Get
            Set(ByVal value As Boolean)
                m_VehicleInsuredOccupiedDamaged = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the stored enum value directly, with no mapping to or from Boolean.
        ''' </summary>
        Public Property PreExistingDisablityYesNoId() As YesNo
            Get
                Return m_PreExistingDisablityYesNoId
            End Get
            Set(ByVal value As YesNo)
                m_PreExistingDisablityYesNoId = value
            End Set
        End Property
    End Class
End Namespace
