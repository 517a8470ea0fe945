' Returns the processed ProcessISOCoverageVerifierAuto result as one
' ISOCoverageVerifierAutoReportDataObject. The KnownType attribute admits that type to the
' serializer. A Nothing report is left out of the message.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.ISOCoverageVerifierAuto
Imports Diamond.Common.Services

Namespace ThirdPartyService.ProcessISOCoverageVerifierAuto
    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(ISOCoverageVerifierAutoReportDataObject))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing, and a reader then gets Nothing back.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As ISOCoverageVerifierAutoReportDataObject

        Public Property ReportData As ISOCoverageVerifierAutoReportDataObject
            Get
                Return m_ReportData
            End Get
            Set(value As ISOCoverageVerifierAutoReportDataObject)
                m_ReportData = value
            End Set
        End Property

    End Class
End Namespace
