Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Merchandise

Namespace PortalConfigurationService.MerchandiseProductLoad


    ''' <summary>
    ''' CategoryId is a required plain Integer with EmitDefaultValue off. A 0 is left out of the
    ''' message, so 0 and a missing category both arrive as 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits LoadRequestDataBase

        ''' <summary>
        ''' Filters returned items on the supplied category
        ''' identifier.
        ''' This property is an search criteria and required for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property CategoryId() As Integer

        ''' <summary>
        ''' Indicates whether to exclude
        ''' items that are no longer available (deactivated) from the returned
        ''' collection. By default only active items are returned
        ''' (set to “True”). This property is
        ''' optional for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ExcludeInactiveItems() As Boolean = True

    End Class


    ''' <summary>
    ''' KnownType registers Product with the serializer for items held by the generic base.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Product))>
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of Product)
    End Class


    <MessageContract(WrapperName:="MerchandiseProductLoad.Request")>
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="MerchandiseProductLoad.Response")>
    Public Class Response
        Inherits LoadResponseBase(Of Product, ResponseData)
    End Class

End Namespace
