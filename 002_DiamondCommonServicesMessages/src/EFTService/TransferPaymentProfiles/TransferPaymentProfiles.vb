' Defines the transfer of payment profiles from a source client, customer profile and policy to a
' destination client and customer profile. The request names the profiles to move and a default
' payment profile, and the response returns a Boolean result.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.TransferPaymentProfiles
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase
    ''' <summary>
    ''' These auto-properties carry DataMember without a Name, so each property name is the element
    ''' name, and renaming a property changes the wire contract.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property DestinationClientId As Integer
    <DataMember(EmitDefaultValue:=False)>
    Public Property DestinationCustomerProfileId As String
    <DataMember(EmitDefaultValue:=False)>
    Public Property DefaultPaymentProfileId As String
    ''' <summary>
    ''' A Nothing array is left out, but an empty array is written as an empty element.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property PaymentProfileIdentifiers As String()

    <DataMember(EmitDefaultValue:=False)>
    Public Property SourceClientId As Integer
    <DataMember(EmitDefaultValue:=False)>
    Public Property SourceCustomerProfileId As String
    <DataMember(EmitDefaultValue:=False)>
    Public Property SourcePolicyId As Integer
End Class
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase
    <DataMember(EmitDefaultValue:=False)>
    Public Property Result As Boolean
End Class

<System.ServiceModel.MessageContract(WrapperName:="TransferPaymentProfiles.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<System.ServiceModel.MessageContract(WrapperName:="TransferPaymentProfiles.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
