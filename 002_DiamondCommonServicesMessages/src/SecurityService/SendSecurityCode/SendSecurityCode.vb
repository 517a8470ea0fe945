' Asks for a security code for a user with a delivery type id and returns an expiration message
' string.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.SendSecurityCode

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Instances built here start with DeliveryTypeId 1, but a deserialized instance skips this
        ''' constructor and gets its value only from the message, so an explicit 0, which is not
        ''' emitted, arrives as 0 rather than 1.
        ''' </summary>
        Public Sub New()
            DeliveryTypeId = 1
        End Sub

#Region "Properties"
        <DataMember(EmitDefaultValue:=False)>
        Public Property DeliveryTypeId As Integer
        <DataMember(EmitDefaultValue:=False)>
        Public Property UserId As Integer
#End Region
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        <DataMember(EmitDefaultValue:=False)>
        Public Property ExpirationMessage As String
#End Region
    End Class

    <MessageContract(WrapperName:="SendSecurityCode.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SendSecurityCode.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
