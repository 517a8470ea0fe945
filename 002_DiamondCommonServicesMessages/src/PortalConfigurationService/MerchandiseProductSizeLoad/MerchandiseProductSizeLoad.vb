Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Merchandise

Namespace PortalConfigurationService.MerchandiseProductSizeLoad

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
    ''' KnownType registers ProductSize with the serializer for items held by the generic base.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ProductSize))>
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of ProductSize)
    End Class


    <MessageContract(WrapperName:="MerchandiseProductSizeLoad.Request")>
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="MerchandiseProductSizeLoad.Response")>
    Public Class Response
        Inherits LoadResponseBase(Of ProductSize, ResponseData)
    End Class

End Namespace
