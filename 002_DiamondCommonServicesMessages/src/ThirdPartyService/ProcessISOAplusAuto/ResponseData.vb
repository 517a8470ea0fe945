' Returns the processed ProcessISOAplusAuto result as one ISOAplusAutoReportDataObject. The
' KnownType attribute admits that type to the serializer, and a Nothing report is left out of the
' message.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.ISOAplusAuto

Namespace ThirdPartyService.ProcessISOAplusAuto
    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(ISOAplusAutoReportDataObject))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Readers get Nothing when this element is absent.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As ISOAplusAutoReportDataObject

        Public Property ReportData As ISOAplusAutoReportDataObject
            Get
                Return m_ReportData
            End Get
            Set(value As ISOAplusAutoReportDataObject)
                m_ReportData = value
            End Set
        End Property

    End Class
End Namespace
