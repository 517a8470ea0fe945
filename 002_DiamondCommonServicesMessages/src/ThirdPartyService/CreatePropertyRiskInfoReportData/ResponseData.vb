' Returns the built property report as one ReportData object, held in a private field that the
' serializer reads and writes directly. The KnownType attributes let ReportData and
' PropertyRiskInfoTransmission instances pass through the serializer. The three callback hooks run
' at their serialization points and change nothing.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalProperty
Imports Diamond.Common.Services
Imports System.Runtime.Serialization

Namespace ThirdPartyService.CreatePropertyRiskInfoReportData
    <DataContract>
    <KnownType(GetType(PropertyRiskInfoTransmission))>
    <KnownType(GetType(ReportData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Left out of the message when Nothing, so a reader gets Nothing if no report was set.
        ''' </summary>
        <DataMember(Name:="LexisNexisCluePropertyReportData", EmitDefaultValue:=False)>
        Private m_LexisNexisCluePropertyReportData As ReportData

        Property LexisNexisCluePropertyReportData As ReportData
            Get
                Return m_LexisNexisCluePropertyReportData
            End Get
            Set(value As ReportData)
                m_LexisNexisCluePropertyReportData = value
            End Set
        End Property

        <Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)

        End Sub

        <Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)

        End Sub

        <Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)

        End Sub

    End Class
End Namespace
