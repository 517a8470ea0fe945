Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Merchandise

Namespace PortalConfigurationService.MerchandiseProductColorUpdate


    ''' <summary>
    ''' Adds no members to UpdateRequestDataBase.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits UpdateRequestDataBase(Of ProductColor)
    End Class


    ''' <summary>
    ''' NewItemId is a plain Integer with EmitDefaultValue off. A 0 is never sent, so a client reads
    ''' 0 whenever the member is absent.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits UpdateResponseDataBase

        ''' <summary>
        ''' Contains the newly assigned primary key of the created item.
        ''' This property is a response data value and optional for output.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property NewItemId() As Integer

    End Class


    <MessageContract(WrapperName:="MerchandiseProductColorUpdate.Request")>
    Public Class Request
        Inherits UpdateRequestBase(Of ProductColor, RequestData)
    End Class


    <MessageContract(WrapperName:="MerchandiseProductColorUpdate.Response")>
    Public Class Response
        Inherits UpdateResponseBase(Of ResponseData)
    End Class

End Namespace
