' Two static load positions: KeyType at 0 and UnderwritingCodeVersion at 1.
Namespace Enums.Underwriting
Public Enum UnderwritingStaticLoadOrderOld
    KeyType
    UnderwritingCodeVersion
End Enum
End Namespace
