' Holds two pairs of strings on an IInsObject: a system setting parent path with its value name,
' and an authority group with its name.
Namespace Objects.Interfaces.Web
    Public Interface IAccessRuleAuthorityOrSystemSetting
        Inherits IInsObject
        Property SystemSettingParentPath As String
        Property SystemSettingValueName As String
        Property AuthorityGroup As String
        Property AuthorityName As String
    End Interface
End Namespace
