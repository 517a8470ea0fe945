Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Adds nothing to StaticDataObjectBase. Each constructor passes its argument straight through,
    ''' so the VersionData classes share one base type.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public MustInherit Class VersionObjectBase
        Inherits StaticDataObjectBase

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

    End Class
End Namespace
