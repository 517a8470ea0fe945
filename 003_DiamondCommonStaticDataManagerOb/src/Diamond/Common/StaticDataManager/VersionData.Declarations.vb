Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class VersionData
        Inherits DataObjectBase

#Region "Declarations"

#End Region

    End Class


End Namespace
