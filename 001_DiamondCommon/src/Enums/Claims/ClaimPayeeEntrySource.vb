' Identifies the kind of record a payee entry was taken from, such as a claimant, appraiser, firm
' or repair shop, numbered 0 to 20.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimPayeeEntrySource")>
	<Serializable()>
    Public Enum ClaimPayeeEntrySource
        <EnumMember(Value:="0")> NotAssigned = 0
        ''' <summary>
        ''' Values after NotAssigned are implicit, each one above the previous, so ClaimPayee is 1
        ''' and Contractor is 20, in step with the EnumMember strings. The uneven indentation below
        ''' has no effect on the numbering, but inserting a member would shift every later value.
        ''' </summary>
        <EnumMember(Value:="1")> ClaimPayee
        <EnumMember(Value:="2")> Claimant
        <EnumMember(Value:="3")> ClaimAppraiser
        <EnumMember(Value:="4")> ClaimFirm
        <EnumMember(Value:="5")> ClaimFirmAttorney
        <EnumMember(Value:="6")> ClaimRepairshop
        <EnumMember(Value:="7")> AdditionalInterest
        <EnumMember(Value:="8")> PoliceDepartment
        <EnumMember(Value:="9")> PoliceOfficer
        <EnumMember(Value:="10")> ClaimProperty
        <EnumMember(Value:="11")> ThirdParty
		<EnumMember(Value:="12")> ClaimCarrier
        <EnumMember(Value:="13")> ClaimCarrierAdjuster
        <EnumMember(Value:="14")> LossNotice
			<EnumMember(Value:="15")> Claim
			<EnumMember(Value:="16")> FireDepartment
			<EnumMember(Value:="17")> CareProvider
            <EnumMember(Value:="18")> MedicalFacility
            <EnumMember(Value:="19")> MedicalProvider
            <EnumMember(Value:="20")> Contractor
    End Enum
End Namespace
