' A three-way answer where None is 0, Yes is 1 and No is -1.
Namespace Enums.Underwriting

Public Enum AnswerYesNo
	[None]
	Yes = 1
	No = -1
End Enum
End Namespace
