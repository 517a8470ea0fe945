Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Merchandise

Namespace PortalConfigurationService.MerchandiseProductColorLoad


    ''' <summary>
    ''' ProductId is a required plain Integer with EmitDefaultValue off. A 0 is left out of the
    ''' message, so 0 and a missing id both arrive as 0. This class declares no
    ''' ExcludeInactiveItems.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits LoadRequestDataBase

        ''' <summary>
        ''' Filters returned items on the supplied product
        ''' identifier.
        ''' This property is an search criteria and required for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ProductId() As Integer

    End Class


    ''' <summary>
    ''' KnownType registers ProductColor with the serializer for items held by the generic base.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ProductColor))>
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of ProductColor)
    End Class


    <MessageContract(WrapperName:="MerchandiseProductColorLoad.Request")>
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="MerchandiseProductColorLoad.Response")>
    Public Class Response
        Inherits LoadResponseBase(Of ProductColor, ResponseData)
    End Class

End Namespace
