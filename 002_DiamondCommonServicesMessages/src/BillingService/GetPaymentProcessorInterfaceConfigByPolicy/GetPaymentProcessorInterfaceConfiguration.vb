' Message types that ask for the payment processor interface configuration of a policy by PolicyId
' and return it as an InterfaceConfig in Result.
Imports Diamond.Common.Objects.ThirdParty
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetPaymentProcessorInterfaceConfigByPolicy

    <DataContract()> Public Class RequestData : Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PolicyId As Int32

    End Class

    <DataContract()> Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing is omitted from the payload and arrives as Nothing, so a receiver checks Result
        ''' before using it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Result As InterfaceConfig

    End Class

    <MessageContract(WrapperName:="GetPaymentProcessorInterfaceConfigByPolicy.Request")> Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetPaymentProcessorInterfaceConfigByPolicy.Response")> Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
