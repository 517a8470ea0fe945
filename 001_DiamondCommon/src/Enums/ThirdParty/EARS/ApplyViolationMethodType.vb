' Picks how imported violations are applied: immediately, at renewal, or with minor ones delayed.
' Each Description gives a readable label for its member.
Imports System.ComponentModel

Namespace Enums.ThirdParty.EARS
	<Serializable, System.Runtime.Serialization.DataContract(Name:="EARSApplyViolationMethodType")>
	Public Enum ApplyViolationMethodType
		''' <summary>
		''' Values are implicit, NotAssigned 0 through DelayMinorViolations 4, so reordering changes
		''' the numbers; NotAssigned is hidden from designer lists and carries no label.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1"), Description("Process Violations Immediately")> ProcessViolationsImmediately
		<System.Runtime.Serialization.EnumMember(Value:="2"), Description("Process Violations at Renewal")> ProcessViolationsAtRenewal
		<System.Runtime.Serialization.EnumMember(Value:="3"), Description("Delay Minor Violations until Renewal")> DealyMinorViolationsUntilRenewal
		<System.Runtime.Serialization.EnumMember(Value:="4"), Description("Delay Minor Violations")> DelayMinorViolations
	End Enum
End Namespace
