Namespace Objects.Interfaces
    ''' <summary>
    ''' Interface that must be supported by all objects that replace renewal records
    ''' </summary>
    Public Interface IObjWithIsRenewal
        ''' <summary>
        ''' This flag is settable, so an object can be marked as a renewal after it is created.
        ''' </summary>
        Property IsRenewal() As Boolean
    End Interface
End Namespace
