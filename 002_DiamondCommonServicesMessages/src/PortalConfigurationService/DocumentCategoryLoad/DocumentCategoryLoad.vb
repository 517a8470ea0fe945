Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Library

Namespace PortalConfigurationService.DocumentCategoryLoad

    ''' <summary>
    ''' CompanyId is nullable, so Nothing sends no filter while 0 is sent. Unlike most load requests
    ''' here, this class declares no ExcludeInactiveItems.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits LoadRequestDataBase

        ''' <summary>
        ''' Filters returned items on the supplied company object
        ''' identifier.
        ''' This property is an search criteria and optional for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property CompanyId() As Nullable(Of Integer)

    End Class


    ''' <summary>
    ''' KnownType registers DocumentCategory with the serializer for items held by the generic base.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DocumentCategory))>
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of DocumentCategory)
    End Class


    <MessageContract(WrapperName:="DocumentCategoryLoad.Request")>
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="DocumentCategoryLoad.Response")>
    Public Class Response
        Inherits LoadResponseBase(Of DocumentCategory, ResponseData)
    End Class

End Namespace
