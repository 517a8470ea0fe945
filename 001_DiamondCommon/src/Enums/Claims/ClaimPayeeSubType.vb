' Classifies the role a claim payee plays, such as insured, claimant, vendor or attorney. Each
' member is serialized under its number as text rather than its name, so stored or exchanged data
' carries digits.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="ClaimPayeeSubType")> _
	Public Enum ClaimPayeeSubType
		''' <summary>
		''' Illegal_Value (-1) is below NotAssigned (0), and the default value of the type is
		''' NotAssigned, not Illegal_Value.
		''' </summary>
		<EnumMember(Value:="-1")>
		Illegal_Value = -1
		<EnumMember(Value:="0")>
		NotAssigned = 0
		<EnumMember(Value:="1")>
		Insured = 1
		<EnumMember(Value:="2")>
		Claimant = 2
		<EnumMember(Value:="3")>
		Agent = 3
        <EnumMember(Value:="4")>
        AdverseCarrier = 4
        <EnumMember(Value:="5")>
        Adjuster = 5
		<EnumMember(Value:="6")>
		Appraiser = 6
		<EnumMember(Value:="7")>
		Attorney = 7
		<EnumMember(Value:="8")>
		Lienholder = 8
		<EnumMember(Value:="9")>
		MedicalProvider = 9
		<EnumMember(Value:="10")>
		RentalCompany = 10
		<EnumMember(Value:="11")>
		Repairer = 11
		<EnumMember(Value:="12")>
		Vendor = 12
		<EnumMember(Value:="13")>
		ThirdParty = 13
		<EnumMember(Value:="14")>
		AdditionalInterest = 14
		<EnumMember(Value:="15")>
		OtherCarrier = 15
		<EnumMember(Value:="16")>
		PoliceFire = 16
		<EnumMember(Value:="17")>
		RelatedParties = 17
		<EnumMember(Value:="18")>
		LawFirm = 18
		<EnumMember(Value:="19")>
		OtherMiscellaneous = 19
		<EnumMember(Value:="20")>
		OtherCarrierAdjuster = 20
		''' <summary>
		''' Subrogation at 21 ends the unbroken run from 0. The next members jump to 1000, so
		''' Insured2 (1000) is a separate value from Insured (1), and a test for one never matches
		''' the other.
		''' </summary>
		<EnumMember(Value:="21")>
		Subrogation = 21

        'RESERVE...claimant and agent explain. All else will be medical provider and/or rental repairers

		<EnumMember(Value:="1000")>
		Insured2 = 1000
		<EnumMember(Value:="1001")>
		CareProvider = 1001
		<EnumMember(Value:="1002")>
		MedicalFacility = 1002
		<EnumMember(Value:="1003")>
		Contractor = 1003
	End Enum
End Namespace
