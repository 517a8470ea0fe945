' Declares the messages for updating a contact phone. RequestData carries a Phone through
' UpdateRequestDataBase, and Request wraps it.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Contacts

Namespace PortalConfigurationService.ContactPhoneUpdate


    <DataContract()>
    Public Class RequestData
        Inherits UpdateRequestDataBase(Of Phone)
    End Class


    ''' <summary>
    ''' Adds no members, so unlike the other update responses here it returns no NewItemId.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits UpdateResponseDataBase
    End Class


    <MessageContract(WrapperName:="ContactPhoneUpdate.Request")>
    Public Class Request
        Inherits UpdateRequestBase(Of Phone, RequestData)
    End Class


    <MessageContract(WrapperName:="ContactPhoneUpdate.Response")>
    Public Class Response
        Inherits UpdateResponseBase(Of ResponseData)
    End Class

End Namespace
