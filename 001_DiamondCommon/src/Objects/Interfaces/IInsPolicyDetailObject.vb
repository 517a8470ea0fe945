Namespace Objects.Interfaces
    ''' <summary>
    ''' A policy object whose rows carry a detail status (see Enums.StatusCode); a saved item that
    ''' is deleted from an InsCollection is kept with DetailStatusCode Deleted.
    ''' </summary>
    Public Interface IInsPolicyDetailObject
        Inherits IInsPolicyObject

        Property DetailStatusCode As Integer
    End Interface
End Namespace
