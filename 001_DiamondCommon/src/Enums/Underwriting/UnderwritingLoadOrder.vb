' Positions 0 to 2 naming the underwriting data sets in load order.
Namespace Enums.Underwriting

Public Enum UnderwritingLoadOrder
	PolicyUnderwritingLink = 0
    MaxPolicyUnderwritingNum
	PolicyUnderwriting
End Enum
End Namespace
