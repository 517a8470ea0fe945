' Carries an XML request document to the service as a string and returns the XML response as a
' string. The message types neither parse nor validate either document.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.GetWeatherAnalyticsReport

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' No default is applied: an unset string is omitted and arrives as Nothing. An empty
        ''' string is sent as an empty element, because it differs from the Nothing default.
        ''' </summary>
        <DataMember(Name:="RequestXML", EmitDefaultValue:=False)> _
        Private m_RequestXML As String

        Public Property RequestXML As String
            Get
                Return m_RequestXML
            End Get
            Set(ByVal value As String)
                m_RequestXML = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ResponseXML", EmitDefaultValue:=False)> _
        Private m_ResponseXML As String

        Public Property ResponseXML As String
            Get
                Return m_ResponseXML
            End Get
            Set(ByVal value As String)
                m_ResponseXML = value
            End Set
        End Property

        ''' <summary>
        ''' These hooks are empty, so the response XML passes through unchanged.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="GetWeatherAnalyticsReport.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetWeatherAnalyticsReport.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
