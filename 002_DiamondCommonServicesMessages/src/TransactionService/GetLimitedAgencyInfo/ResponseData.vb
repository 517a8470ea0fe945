' Response payload returning an Agency and its AgencyProducer collection.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Transactions

Namespace TransactionService.GetLimitedAgencyInfo

    <DataContract()>
    <KnownType(GetType(Agency))>
    <KnownType(GetType(AgencyProducer))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property Agency As Agency

        ''' <summary>
        ''' The initializer gives new objects an empty collection, but deserialization skips
        ''' initializers, so the property is Nothing when the element is absent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AgencyProducers As InsCollection(Of AgencyProducer) = New InsCollection(Of AgencyProducer)

    End Class

End Namespace
