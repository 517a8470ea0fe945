Namespace Objects.Interfaces
    ''' <summary>
    ''' A policy detail object rated with a fire protection class.
    ''' </summary>
    Public Interface IPDetObjWithProtectionClass
        Inherits IInsPolicyDetailObject

        Property ProtectionClassId As Integer
    End Interface
End Namespace
