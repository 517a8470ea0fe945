' Numbering starts at 1, so an unset variable's default 0 matches no member.
Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager
    Public Enum StaticDataManagerType
        SystemDataManager = 1
        SystemDateManager = 2
        SubmitDataManager = 3
        VersionDataManager = 4
    End Enum
End Namespace
