' When an extra answer is displayed: None 0, OnYes 1, OnNo 2, OffYesNo -1 and DisplayAlways 3.
Namespace Enums.Underwriting

Public Enum DisplayExtraAnswerType
	None
	OnYes
	OnNo
	OffYesNo = -1
	DisplayAlways = 3
End Enum
End Namespace
