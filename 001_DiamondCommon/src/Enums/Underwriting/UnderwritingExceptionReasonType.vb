' Underwriting exception reasons, each with an explicit value, so Unknown stays the zero default.
Namespace Enums.Underwriting

Public Enum UnderwritingExceptionReasonType
	Unknown = 0
	Snowball = 1
	Nonbound = 2
	ManualReview = 3
End Enum
End Namespace
