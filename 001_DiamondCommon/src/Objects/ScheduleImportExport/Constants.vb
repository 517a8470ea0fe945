' Holds names shared by schedule import and export; AddParentKeyField stores ParentRiskString as a
' parent-key field's static data type.
Namespace Objects.ScheduleImportExport
Public NotInheritable Class Constants
    Public Const SystemDataString As String = "SystemData"
    Public Const VersionDataString As String = "VersionData"
    Public Const ParentRiskString As String = "ParentRisk"
End Class
End Namespace
