' Defines a call whose request carries a single Url string and whose response returns a byte array
' named PdfBytes. RequestData normalizes Url around serialization, and Request and Response wrap
' the two bodies as message contracts.
Imports System.Runtime.Serialization

Namespace ThirdPartyService.DownloadWeatherAnalyticsPdfReport

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Url", EmitDefaultValue:=False)>
        Private m_Url As String

        Public Property Url As String
            Get
                Return m_Url
            End Get
            Set(value As String)
                m_Url = value
            End Set
        End Property

        ''' <summary>
        ''' A blank Url becomes Nothing so it is omitted; after writing, or on reading a message
        ''' without a Url, it becomes String.Empty, so a whitespace Url is never sent and reads back
        ''' as "".
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Url) Then m_Url = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Url Is Nothing Then m_Url = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Url Is Nothing Then m_Url = String.Empty
        End Sub

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Has no callbacks or lazy creation: when absent it is Nothing after deserialization,
        ''' while an empty array, unlike Nothing, is still written.
        ''' </summary>
        <DataMember(Name:="PdfBytes", EmitDefaultValue:=False)>
        Private m_PdfBytes As Byte()

        Public Property PdfBytes As Byte()
            Get
                Return m_PdfBytes
            End Get
            Set(value As Byte())
                m_PdfBytes = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="DownloadWeatherAnalyticsPdfReport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="DownloadWeatherAnalyticsPdfReport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
