' Static underwriting load positions, numbered implicitly from Questions at 0 to Tabs at 3.
Namespace Enums.Underwriting

Public Enum UnderwritingStaticLoadOrder
	Questions
    AnswerTypes
    CodeType
    Tabs
End Enum
End Namespace
