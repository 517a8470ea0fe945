Namespace Enums

    ''' <summary>
    ''' No member is 0, yet 0 is what an unset FieldAlias field holds. That value is not a member
    ''' and DataContractSerializer fails on it, so a field must be given a value before it is sent.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(FieldAlias))>
    Public Enum FieldAlias

        ''' <summary>
        ''' Values run from 1 to 30 without gaps, each one higher than the last. New members go at
        ''' 31 and up rather than reusing a number.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.LocationProgramTypeId))>
        LocationProgramTypeId = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PolicyLevelProgramTypeId))>
        PolicyLevelProgramTypeId = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.UserCategoryId))>
        UserCategoryId = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.DriverTierTypeId))>
        DriverTierTypeId = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PriorCarrierPreviousInsurerTypeId))>
        PriorCarrierPreviousInsurerTypeId = 5

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.FirstNonDeletedLocationProgramTypeId))>
        FirstNonDeletedLocationProgramTypeId = 6

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PolicyLevelLiabilityOptionId))>
        PolicyLevelLiabilityOptionId = 7

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PolicyLevelEntityTypeId))>
        PolicyLevelEntityTypeId = 8

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PackagePartsHasPackagePartTypeId))>
        PackagePartsHasPackagePartTypeId = 9

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PackagePartTypeId))>
        PackagePartTypeId = 10

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PolicyInfosHasPolicyTypeId))>
        PolicyInfosHasPolicyTypeId = 11

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PolicyInformationCoveragesHaveCoverageCodeId))>
        PolicyInformationCoveragesHaveCoverageCodeId = 12

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PolicyInfoPolicyTypeId))>
        PolicyInfoPolicyTypeId = 13

        ''' <summary>
        ''' This member (14) and the next one (15) differ by one word and one number. Picking the
        ''' wrong one still compiles and serializes.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.UnderlyingPolicyInfosHaveActivePolicyTypeId))>
        UnderlyingPolicyInfosHaveActivePolicyTypeId = 14

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.UnderlyingPolicyInfosHavePolicyTypeId))>
        UnderlyingPolicyInfosHavePolicyTypeId = 15

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.UnderlyingPolicyInfoHasLobId))>
        UnderlyingPolicyInfoHasLobId = 16

        ''' <summary>
        ''' The long name has no effect on the wire, since the serialized value is the number 17,
        ''' not the name.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.DifferenceBetweenEffectiveDateAndFirstNonDeletedLocationModifierDate))>
        DifferenceBetweenEffectiveDateAndFirstNonDeletedLocationModifierDate = 17

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.UnderlyingPolicyInfoCoveragesHaveCoverageCodeId))>
        UnderlyingPolicyInfoCoveragesHaveCoverageCodeId = 18

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PersonalUmbrellaProgramTypeId))>
        PersonalUmbrellaProgramTypeId = 19

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.FarmMachineryOpenPerilsScheduledItemCategory))>
        FarmMachineryOpenPerilsScheduledItemCategory = 20

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.ObjectIsNew))>
        ObjectIsNew = 21

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.ClaimSubmissionStatus))>
        ClaimSubmissionStatus = 22

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.ClaimAutomaticAssignmentEnabled))>
        ClaimAutomaticAssignmentEnabled = 23

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.ClaimSubmissionFeaturesEnabled))>
        ClaimSubmissionFeaturesEnabled = 24

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.ClaimFeatureAutomaticAssignmentEnabled))>
        ClaimFeatureAutomaticAssignmentEnabled = 25

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.DamageEvaluationEnabled))>
        DamageEvaluationEnabled = 26

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.TransactionTypeId))>
        TransactionTypeId = 27

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.LocationFormTypeId))>
        LocationFormTypeId = 28

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.BillMethodId))>
        BillMethodId = 29

        <Runtime.Serialization.EnumMember(Value:=CInt(FieldAlias.PolicyStatusCodeId))>
        PolicyStatusCodeId = 30

    End Enum

End Namespace
