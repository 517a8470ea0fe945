Namespace Objects.Interfaces
    ''' <summary>
    ''' DisplayText returns the full text unless a caller passes True. Only pass True where a screen
    ''' needs the shorter form.
    ''' </summary>
    Public Interface IPDetObjWithDisplayableQualities
        Inherits IInsPolicyDetailObject

        ''' <summary>
        ''' Text that displays useful identifying information for the object.
        ''' </summary>
        ''' <param name="abbreviate">For some screens and objects, the displayed information may need to be truncated or abbreviated</param>
        Function DisplayText(Optional ByVal abbreviate As Boolean = False) As String

        ''' <summary>
        ''' UI Display Name for the object
        ''' </summary>
        Function UIDisplayName() As String
    End Interface
End Namespace
