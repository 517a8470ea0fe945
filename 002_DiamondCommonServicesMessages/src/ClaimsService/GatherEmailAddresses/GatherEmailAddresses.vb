' Carries a GatherEmailAddresses call: the request names a claim by ClaimControlId, and the
' response returns an array of EmailAddressItem, registered as a known type so items deserialize
' as that class.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.SystemEmail

Namespace ClaimsService.GatherEmailAddresses

#Region "Request Data"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(EmitDefaultValue:=False)> _
    Public Property ClaimControlId As Integer

End Class

#End Region

#Region "Response Data"

<DataContract()>
<KnownType(GetType(EmailAddressItem))>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A Nothing array is omitted from the message and reads back as Nothing, not as an empty
    ''' array.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property [EmailAddresses] As EmailAddressItem()

End Class

#End Region

#Region "Request and Response"

<MessageContract(WrapperName:="GatherEmailAddresses.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="GatherEmailAddresses.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

#End Region

End Namespace
