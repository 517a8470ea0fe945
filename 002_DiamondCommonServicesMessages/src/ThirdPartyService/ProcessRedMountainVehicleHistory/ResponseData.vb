' Returns the processed vehicle history as one RedMountainVehicleHistoryReportData, a type the
' KnownType attribute admits to the serializer. A Nothing report is left out of the message.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.RedMountainVehicleHistory

Namespace ThirdPartyService.ProcessRedMountainVehicleHistory
    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(RedMountainVehicleHistoryReportData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing, and the reader then gets Nothing back.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As RedMountainVehicleHistoryReportData

        Public Property ReportData As RedMountainVehicleHistoryReportData
            Get
                Return m_ReportData
            End Get
            Set(value As RedMountainVehicleHistoryReportData)
                m_ReportData = value
            End Set
        End Property

    End Class
End Namespace
