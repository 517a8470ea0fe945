' Identifies the save or processing event that produced a claim form, numbered 1 to 20 for
' data-contract serialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

    <DataContract(Name:="ClaimFormSource")>
    <Serializable()>
    Public Enum ClaimFormSource
        ''' <summary>
        ''' Only LossNoticeSave sets its value. Each later member takes the previous value plus one,
        ''' so ClaimControlSave is 2 and ClaimAircraftSave is 20, in step with the EnumMember
        ''' strings. Inserting or reordering a member shifts the numbers after it, while the strings
        ''' stay where they are.
        ''' </summary>
        <EnumMember(Value:="1")> LossNoticeSave = 1
        <EnumMember(Value:="2")> ClaimControlSave
        <EnumMember(Value:="3")> ClaimantLossNoticeSave
        <EnumMember(Value:="4")> ClaimantSave
        <EnumMember(Value:="5")> ClaimantExistingSave
        <EnumMember(Value:="6")> ClaimNewFeatureSave
        <EnumMember(Value:="7")> ClaimExistingFeatureSave
        <EnumMember(Value:="8")> ClaimTransactionSave
        <EnumMember(Value:="9")> ClaimExistingTransactionSave
        <EnumMember(Value:="10")> EOD
        <EnumMember(Value:="11")> ClaimClosure
        <EnumMember(Value:="12")> ClaimantLitigationSave
        <EnumMember(Value:="13")> EOM
        <EnumMember(Value:="14")> NewAppraiser
        <EnumMember(Value:="15")> DeniedClaim
        <EnumMember(Value:="16")> DeniedFeature
        <EnumMember(Value:="17")> SaveNegotiation
		<EnumMember(Value:="18")> PolicyChange
		<EnumMember(Value:="19")> ClaimVehicleSave
		<EnumMember(Value:="20")> ClaimAircraftSave
	End Enum
End Namespace
