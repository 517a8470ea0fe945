' Message contracts for fetching the source document behind an e-sign request: the caller sends
' print forms in RequestData, and the response returns a file name with the PDF bytes.
Imports Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ESignInterface
Imports Diamond.Common.Objects.Printing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ESign.API.GetESignSourceDocument
    <DataContract>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.RequestData

        <DataMember(Name:="PrintForms", EmitDefaultValue:=False)>
        Public Property PrintForms As InsCollection(Of PrintForm)

    End Class
    <DataContract>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.ResponseData

        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Public Property FileName As String

        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing array is left out of the message entirely, so
        ''' readers must check for Nothing before using it. An empty array is still sent.
        ''' </summary>
        <DataMember(Name:="PDFData", EmitDefaultValue:=False)>
        Public Property PDFData As Byte()
    End Class

    <MessageContract(WrapperName:="ESign.API.GetESignSourceDocument.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ESign.API.GetESignSourceDocument.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
