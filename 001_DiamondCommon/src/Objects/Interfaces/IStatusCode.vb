Namespace Objects.Interfaces
    ''' <summary>
    ''' An object with a status code (see Enums.StatusCode); a saved item that is deleted from an
    ''' InsCollection is kept with StatusCode Deleted.
    ''' </summary>
    Public Interface IStatusCode
        Property StatusCode As Integer
    End Interface
End Namespace
