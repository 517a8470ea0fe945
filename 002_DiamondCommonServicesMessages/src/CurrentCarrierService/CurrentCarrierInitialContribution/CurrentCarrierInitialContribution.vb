' Defines the message pair for a current carrier contribution run, where the request holds a start
' date and a vendor type and the response returns a Success flag. The generic request and response
' bases wrap each payload under its wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services

Namespace CurrentCarrierService.CurrentCarrierInitialContribution

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The data contract serializer does not run property initializers when it rebuilds an
        ''' object, so this fixed early date and the CurrentCarrier vendor default apply only to
        ''' objects created with New on the sending side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property StartDate As InsDateTime = CType(#1/1/1800#, InsDateTime)

        <DataMember(EmitDefaultValue:=False)>
        Public Property Vendor As VendorType = VendorType.CurrentCarrier
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="CurrentCarrierInitialContribution.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CurrentCarrierInitialContribution.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
