' Returns the driver search result as one TransUnionRVPDriverSearchReportData, a type admitted by
' the KnownType attribute. A Nothing report is left out of the message.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.TransUnionRVPDriverSearch

Namespace ThirdPartyService.ProcessTransUnionRVPDriverSearch
    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(TransUnionRVPDriverSearchReportData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing, so a reader then gets Nothing back.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As TransUnionRVPDriverSearchReportData

        Public Property ReportData As TransUnionRVPDriverSearchReportData
            Get
                Return m_ReportData
            End Get
            Set(value As TransUnionRVPDriverSearchReportData)
                m_ReportData = value
            End Set
        End Property

    End Class
End Namespace
