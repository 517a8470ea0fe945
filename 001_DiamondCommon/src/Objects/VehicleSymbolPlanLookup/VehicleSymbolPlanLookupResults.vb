Imports System.Runtime.Serialization

Namespace Objects.VehicleSymbolPlanLookup

    ''' <summary>
    ''' One match of a vehicle symbol plan lookup.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class VehicleSymbolPlanLookupResults
        Inherits InsObject
    End Class

End Namespace
