Imports System.Runtime.Serialization

Namespace UIConfigData

    ''' <summary>
    ''' A mechanism to group StaticData objects that pertain to UIConfig
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public MustInherit Class UIConfigObjectBase
        Inherits StaticDataObjectBase

        ''' <summary>
        ''' Serialization constructor
        ''' </summary>
        Public Sub New()
            ' Subclasses that load the row in their own constructor body still pass through here
            ' first, because VB inserts an implicit MyBase.New() before that body runs.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Custom constructor
        ''' </summary>
        ''' <param name="drv">DataRowView object for processing</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Custom constructor
        ''' </summary>
        ''' <param name="dr">DataRow object for processing</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

    End Class

End Namespace
