Namespace Objects.Interfaces
    ''' <summary>
    ''' A policy detail object with a unit number and the number shown for it to the user.
    ''' </summary>
    Public Interface IPDetObjWithDisplayNum
        Inherits IInsPolicyDetailObject, IObjWithUnitNum

        Property DisplayNum As Integer
    End Interface
End Namespace
