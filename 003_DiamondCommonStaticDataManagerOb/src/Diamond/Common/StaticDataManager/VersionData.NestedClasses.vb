Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

    Partial Public Class VersionData
        Inherits DataObjectBase

#Region "Nested Classes"

        Partial Public Class TableAlias

        End Class

#End Region

    End Class

End Namespace
