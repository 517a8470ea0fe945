Imports System.Runtime.Serialization

Namespace Objects.Web

    ''' <summary>
    ''' The child controls of a WebControl, in markup order.
    ''' </summary>
    <Serializable(), CollectionDataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", ItemName:="WebControl")>
    Public Class WebControlList
        Inherits InsCollection(Of WebControl)

        ''' <summary>
        ''' Adds the items one at a time through Add, in the order the sequence yields them, so the
        ''' list keeps the source order.
        ''' </summary>
        Public Sub AddRange(webControls As IEnumerable(Of WebControl))
            ' A Nothing sequence is ignored rather than raising; Nothing items inside a sequence
            ' are still passed to Add as they are.
            If webControls Is Nothing Then Exit Sub
            For Each webControl As WebControl In webControls
                Add(webControl)
            Next
        End Sub

    End Class
End Namespace
