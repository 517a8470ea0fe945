' Default answer for an underwriting question: None is 0, Yes is 1 and No is 2.
Namespace Enums.Underwriting

Public Enum DefaultAnswerType
    [None]
    Yes
    No
End Enum
End Namespace
