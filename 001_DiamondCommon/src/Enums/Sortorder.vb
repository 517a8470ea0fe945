' Two sort directions numbered from 1, so 0 matches no member.
Namespace Enums
Public Enum SortOrder
    Ascending = 1
    Descending = 2
End Enum
End Namespace
