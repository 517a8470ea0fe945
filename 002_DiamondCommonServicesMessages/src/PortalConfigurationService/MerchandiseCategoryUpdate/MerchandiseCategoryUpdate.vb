Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Merchandise

Namespace PortalConfigurationService.MerchandiseCategoryUpdate


    ''' <summary>
    ''' Adds no members to UpdateRequestDataBase.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits UpdateRequestDataBase(Of Category)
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


    <MessageContract(WrapperName:="MerchandiseCategoryUpdate.Request")>
    Public Class Request
        Inherits UpdateRequestBase(Of Category, RequestData)
    End Class


    <MessageContract(WrapperName:="MerchandiseCategoryUpdate.Response")>
    Public Class Response
        Inherits UpdateResponseBase(Of ResponseData)
    End Class

End Namespace
