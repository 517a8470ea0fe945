' Gives the SubmitData classes a common abstract parent that forwards each of its three
' constructors unchanged to StaticDataObjectBase and adds no members of its own.
Namespace SubmitData
    <Serializable()> _
    <Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public MustInherit Class SubmitDataObjectBase
        Inherits StaticDataObjectBase

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

    End Class
End Namespace
