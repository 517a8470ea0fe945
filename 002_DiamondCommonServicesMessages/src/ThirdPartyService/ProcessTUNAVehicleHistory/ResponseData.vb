' Returns the processed vehicle history as one TransUnionVehicleHistoryReportData, a type admitted
' by the KnownType attribute. A Nothing report is left out of the message.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.TransUnionVehicleHistory

Namespace ThirdPartyService.ProcessTUNAVehicleHistory
    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(TransUnionVehicleHistoryReportData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing, so the reader then gets Nothing back.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As TransUnionVehicleHistoryReportData

        Public Property ReportData As TransUnionVehicleHistoryReportData
            Get
                Return m_ReportData
            End Get
            Set(value As TransUnionVehicleHistoryReportData)
                m_ReportData = value
            End Set
        End Property

    End Class
End Namespace
