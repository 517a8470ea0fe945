Imports System.Runtime.Serialization

Namespace Objects.Billing

    ''' <summary>
    ''' A prenote of an EFT account for a policy image, as the CreateEFTFile request carries a list
    ''' of them.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class EFTAccountImagePreNote
        Inherits InsObject
    End Class

End Namespace
