Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Library
Imports Diamond.Common.Services.Messages.PortalConfigurationService

Namespace PortalConfigurationService.DocumentDownload

    ''' <summary>
    ''' DocumentId is a plain Integer with EmitDefaultValue off. A 0 is left out of the message, so
    ''' a 0 and a missing id both arrive as 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Identifies the document of interest.
        ''' This property is required for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property DocumentId() As Integer

    End Class


    ''' <summary>
    ''' Item is left out of the message when it is Nothing.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The document of interest.
        ''' This property is optional for output.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Item() As Document

    End Class


    ''' <summary>
    ''' This uses RequestBase and ResponseBase rather than the load bases, and returns one Document
    ''' rather than a collection.
    ''' </summary>
    <MessageContract(WrapperName:="DocumentDownload.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="DocumentDownload.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
