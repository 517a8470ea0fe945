Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Contacts

Namespace PortalConfigurationService.ContactPhoneLoad

    ''' <summary>
    ''' Load filter for contact phones. PhoneId is nullable, so Nothing is left out of the message
    ''' while 0 is still sent as a filter value.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits LoadRequestDataBase

        ''' <summary>
        '''  Filters returned items on the supplied phone
        ''' identifier.
        ''' This property is optional for input.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataMember(EmitDefaultValue:=False)>
        Public Property PhoneId() As Nullable(Of Integer)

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
    ''' KnownType registers Phone with the serializer for items held by the generic base.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Phone))>
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of Phone)
    End Class


    ''' <summary>
    ''' Clients match on this wrapper name, so renaming it breaks existing callers.
    ''' </summary>
    <MessageContract(WrapperName:="ContactPhoneLoad.Request")>
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="ContactPhoneLoad.Response")>
    Public Class Response
        Inherits LoadResponseBase(Of Phone, ResponseData)
    End Class

End Namespace
