' Declares a policy detail contract carrying two settable integers, the added and deleted image
' numbers.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithAddedDeletedImageNum
        Inherits IInsPolicyDetailObject

        Property AddedImageNum As Integer
        Property DeletedImageNum As Integer
    End Interface
End Namespace
