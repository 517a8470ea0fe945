Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.RedMountainVehicleHistory

    ''' <summary>
    ''' The vehicle history report that the vehicle history reply carries.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RedMountainVehicleHistoryReportData
        Inherits InsObject
    End Class

End Namespace
