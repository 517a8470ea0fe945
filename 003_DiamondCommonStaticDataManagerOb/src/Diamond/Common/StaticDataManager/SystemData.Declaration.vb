Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

#Region " SystemData Object "

    Partial Public Class SystemData

        Inherits DataObjectBase

    End Class

#End Region

End Namespace
