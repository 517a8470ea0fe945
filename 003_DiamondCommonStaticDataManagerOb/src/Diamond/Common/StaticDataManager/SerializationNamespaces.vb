' All seven constants hold one identical namespace string, so swapping one for another yields the
' same value; each exists only as a separately named label for a category of serialized objects.
Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager
Public Class SerializationNamespaces
    Public Const WrapperObjects As String = "http://www.vendor.example/common/objects/1.0"
    Public Const General As String = "http://www.vendor.example/common/objects/1.0"
    Public Const VersionData As String = "http://www.vendor.example/common/objects/1.0"
    Public Const SystemData As String = "http://www.vendor.example/common/objects/1.0"
    Public Const SubmitData As String = "http://www.vendor.example/common/objects/1.0"
    Public Const UIConfigData As String = "http://www.vendor.example/common/objects/1.0"
    Public Const UICoverageData As String = "http://www.vendor.example/common/objects/1.0"
End Class
End Namespace
