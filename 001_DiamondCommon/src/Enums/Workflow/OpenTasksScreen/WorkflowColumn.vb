' Byte-backed identifiers for the columns of the open tasks screen, each serialized by data
' contract as the text of its own number. The numbers, not the names, travel in that serialized
' form, so a member's number must stay fixed once it is in use and must never be reused for
' another column. Values run from 0 to 58, well inside the Byte range of 0 to 255.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Workflow.OpenTasksScreen
	''' <summary>
	''' User setting column values
	''' </summary>
	<Serializable>
	<DataContract(Name:="WorkflowColumn")>
	Public Enum WorkflowColumn As Byte
		''' <summary>
		''' User is 0, so a WorkflowColumn that was never set reads as User, not as an empty choice.
		''' </summary>
		<EnumMember(Value:="0")> User = 0
		<EnumMember(Value:="1")> From = 1
		''' <summary>
		''' Queue here is 2, while Field.Queue is 7; the two enums are numbered independently, so
		''' never convert one to the other by value.
		''' </summary>
		<EnumMember(Value:="2")> Queue = 2
		<EnumMember(Value:="3")> Orig = 3
		<EnumMember(Value:="4")> DueDate = 4
		<EnumMember(Value:="5")> AddDate = 5
		<EnumMember(Value:="6")> Days = 6
		<EnumMember(Value:="7")> PolicyOrClaim = 7
		<EnumMember(Value:="8")> Diary = 8
		<EnumMember(Value:="9")> TransactionType = 9
		<EnumMember(Value:="10")> WorkflowType = 10
		<EnumMember(Value:="11")> Remarks = 11
		<EnumMember(Value:="12")> Insured = 12
		<EnumMember(Value:="13")> EffDate = 13
		<EnumMember(Value:="14")> RenewalDate = 14
		<EnumMember(Value:="15")> AgencyCode = 15
		<EnumMember(Value:="16")> PolicyId = 16
		<EnumMember(Value:="17")> PolicyVersion = 17
		<EnumMember(Value:="18")> ClaimId = 18
		<EnumMember(Value:="19")> WorkflowGroup = 19
		<EnumMember(Value:="20")> WorkflowId = 20
		<EnumMember(Value:="21")> Status = 21
		<EnumMember(Value:="22")> Urgent = 22
		<EnumMember(Value:="23")> QuoteType = 23
		<EnumMember(Value:="24")> AgencyName = 24
		<EnumMember(Value:="25")> LineOfBusinessName = 25
		<EnumMember(Value:="26")> RestrictedPolicyType = 26
		<EnumMember(Value:="27")> TransactionRemarks = 27
		<EnumMember(Value:="28")> QuoteNumber = 28
		<EnumMember(Value:="29")> Mandatory = 29
		<EnumMember(Value:="30")> Claimant = 30
		<EnumMember(Value:="31")> [Interval] = 31
		<EnumMember(Value:="32")> Transferred = 32
		<EnumMember(Value:="33")> AssignedTo = 33
		<EnumMember(Value:="34")> Feature = 34
		<EnumMember(Value:="35")> ASR = 35
		<EnumMember(Value:="36")> Underwriter = 36
		''' <summary>
		''' No member below 37 has a Description, and Zip, Phone, State and Priority lack one too;
		''' code that reads DescriptionAttribute finds no attribute for those members.
		''' </summary>
		<EnumMember(Value:="37")> <Description("Assigned Adjuster")> AssignedAdjuster = 37
		<EnumMember(Value:="38")> Zip = 38
		<EnumMember(Value:="39")> Phone = 39
		<EnumMember(Value:="40")> <Description("Loss Date")> LossDate = 40
		<EnumMember(Value:="41")> <Description("Loss Type")> LossType = 41
		<EnumMember(Value:="42")> <Description("Loss Description")> LossDescription = 42
		<EnumMember(Value:="43")> <Description("Transaction Category")> TransactionCategory = 43
		<EnumMember(Value:="44")> <Description("Transaction Amount")> TransactionAmount = 44
		<EnumMember(Value:="45")> <Description("Transaction Coverage")> TransactionCoverage = 45
		<EnumMember(Value:="46")> <Description("Transaction Subcoverage")> TransactionSubcoverage = 46
		<EnumMember(Value:="47")> <Description("Workflow SubType")> WorkflowSubType = 47
		''' <summary>
		''' Description text and member name differ here and below: ClaimAmountRequested shows as
		''' Amount Claimed, LossStateId as Loss State, ClaimControlStatusId as Claim Status.
		''' </summary>
		<EnumMember(Value:="48")> <Description("Amount Claimed")> ClaimAmountRequested = 48
		<EnumMember(Value:="49")> <Description("Claim Supervisor")> ClaimSupervisor = 49
		<EnumMember(Value:="50")> <Description("Loss State")> LossStateId = 50
		<EnumMember(Value:="51")> <Description("Claim Status")> ClaimControlStatusId = 51
		<EnumMember(Value:="52")> <Description("Claim Reported Date")> ClaimReportedDate = 52
		<EnumMember(Value:="53")> <Description("Version Id")> VersionId = 53
		<EnumMember(Value:="54")> <Description("County")> County = 54
		<EnumMember(Value:="55")> State = 55
		<EnumMember(Value:="56")> Priority = 56
		<EnumMember(Value:="57")> <Description("Aircraft Type")> AircraftType = 57
		<EnumMember(Value:="58")> <Description("Aircraft Use")> AircraftUse = 58
	End Enum

End Namespace
