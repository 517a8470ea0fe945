Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

Partial Public Class VersionData
Inherits DataObjectBase

#Region " Constructors "

''' <summary>
''' The parameterless constructor, used by the serializer's callers and by designer code. The list
''' fields, declared in VersionData.vb, are created empty by their initializers right after the base
''' constructor call.
''' </summary>
Public Sub New()
MyBase.New(0)
End Sub

#End Region

End Class

End Namespace
