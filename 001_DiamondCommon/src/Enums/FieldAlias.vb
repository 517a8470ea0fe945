' Assigns the numbers 1 to 30, with no gaps, to a set of aliases. Each EnumMember text is the
' member's own number, so stored and serialized values depend on the numbers and not on the names.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(FieldAlias))>
    Public Enum FieldAlias

        ''' <summary>
        ''' No member is 0, so a FieldAlias field left at its default holds a value with no name.
        ''' Enum.IsDefined returns False for it, and DataContractSerializer throws when asked to
        ''' serialize it.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="1")>
        LocationProgramTypeId = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        PolicyLevelProgramTypeId = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        UserCategoryId = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        DriverTierTypeId = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        PriorCarrierPreviousInsurerTypeId = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        FirstNonDeletedLocationProgramTypeId = 6

        <Runtime.Serialization.EnumMember(Value:="7")>
        PolicyLevelLiabilityOptionId = 7

        <Runtime.Serialization.EnumMember(Value:="8")>
        PolicyLevelEntityTypeId = 8

        <Runtime.Serialization.EnumMember(Value:="9")>
        PackagePartsHasPackagePartTypeId = 9

        <Runtime.Serialization.EnumMember(Value:="10")>
        PackagePartTypeId = 10

        <Runtime.Serialization.EnumMember(Value:="11")>
        PolicyInfosHasPolicyTypeId = 11

        <Runtime.Serialization.EnumMember(Value:="12")>
        PolicyInformationCoveragesHaveCoverageCodeId = 12

        <Runtime.Serialization.EnumMember(Value:="13")>
        PolicyInfoPolicyTypeId = 13

        ''' <summary>
        ''' This member (14) and the next one (15) differ in name only by the word Active but have
        ''' distinct values, so a Select Case on one does not match the other.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="14")>
        UnderlyingPolicyInfosHaveActivePolicyTypeId = 14

        <Runtime.Serialization.EnumMember(Value:="15")>
        UnderlyingPolicyInfosHavePolicyTypeId = 15

        <Runtime.Serialization.EnumMember(Value:="16")>
        UnderlyingPolicyInfoHasLobId = 16

        ''' <summary>
        ''' The name's length does not matter on the wire, because only the EnumMember text "17" is
        ''' written when the value goes through the data contract.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="17")>
        DifferenceBetweenEffectiveDateAndFirstNonDeletedLocationModifierDate = 17

        <Runtime.Serialization.EnumMember(Value:="18")>
        UnderlyingPolicyInfoCoveragesHaveCoverageCodeId = 18

        <Runtime.Serialization.EnumMember(Value:="19")>
        PersonalUmbrellaProgramTypeId = 19

        <Runtime.Serialization.EnumMember(Value:="20")>
        FarmMachineryOpenPerilsScheduledItemCategory = 20

        <Runtime.Serialization.EnumMember(Value:="21")>
        ObjectIsNew = 21

        <Runtime.Serialization.EnumMember(Value:="22")>
        ClaimSubmissionStatus = 22

        <Runtime.Serialization.EnumMember(Value:="23")>
        ClaimAutomaticAssignmentEnabled = 23

        <Runtime.Serialization.EnumMember(Value:="24")>
        ClaimSubmissionFeaturesEnabled = 24

        <Runtime.Serialization.EnumMember(Value:="25")>
        ClaimFeatureAutomaticAssignmentEnabled = 25

        <Runtime.Serialization.EnumMember(Value:="26")>
        DamageEvaluationEnabled = 26

        <Runtime.Serialization.EnumMember(Value:="27")>
        TransactionTypeId = 27

        <Runtime.Serialization.EnumMember(Value:="28")>
        LocationFormTypeId = 28

        <Runtime.Serialization.EnumMember(Value:="29")>
        BillMethodId = 29

        ''' <summary>
        ''' PolicyStatusCodeId is the highest value. A new member should take 31 so that the
        ''' existing numbers, and any data stored with them, keep their meaning.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="30")>
        PolicyStatusCodeId = 30

    End Enum

End Namespace
