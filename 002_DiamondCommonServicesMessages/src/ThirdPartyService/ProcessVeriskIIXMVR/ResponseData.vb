' Returns the result of ProcessVeriskIIXMVR as one MVRReportData held in a private field. The
' serializer writes that field directly and leaves it out when it is Nothing, so readers then get
' Nothing.
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.VeriskIIXMVR
Imports System.Xml.Serialization

Namespace ThirdPartyService.ProcessVeriskIIXMVR
    <Runtime.Serialization.DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <Runtime.Serialization.DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As MVRReportData

        Public Property ReportData As MVRReportData
            Get
                Return m_ReportData
            End Get
            Set(value As MVRReportData)
                m_ReportData = value
            End Set
        End Property

    End Class
End Namespace
