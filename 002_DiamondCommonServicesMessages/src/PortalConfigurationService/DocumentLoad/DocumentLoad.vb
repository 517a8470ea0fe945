' Declares the request and response messages for loading documents, optionally filtered by
' category. Request carries RequestData, and Response carries Document items through ResponseData.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Library

Namespace PortalConfigurationService.DocumentLoad

    ''' <summary>
    ''' CategoryId is a plain Integer with EmitDefaultValue False, so an unset value of 0 is left
    ''' out of the serialized message and reads back as 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits LoadRequestDataBase

        ''' <summary>
        ''' Filters returned items on the supplied category
        ''' identifier.
        ''' This property is optional for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property CategoryId() As Integer

    End Class


    ''' <summary>
    ''' KnownType registers Document with the data contract serializer for the inherited item
    ''' collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Document))>
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of Document)
    End Class


    <MessageContract(WrapperName:="DocumentLoad.Request")>
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="DocumentLoad.Response")>
    Public Class Response
        Inherits LoadResponseBase(Of Document, ResponseData)
    End Class

End Namespace
