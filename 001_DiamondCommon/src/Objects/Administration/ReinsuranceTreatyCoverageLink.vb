Imports System.Runtime.Serialization

Namespace Objects.Administration
    ''' <summary>
    ''' Child row of a reinsurance treaty layer (ReinsuranceTreatyLayer.Children); callers reach it
    ''' only as a collection element, so it carries no members of its own.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReinsuranceTreatyCoverageLink
        Inherits InsObject

        Public Sub New()
        End Sub

    End Class
End Namespace
