' Vendor kinds for an initial contribution, carried on the wire as "0" and "1".
Imports System.Runtime.Serialization

Namespace CurrentCarrierService.CurrentCarrierInitialContribution
    <[Serializable]()> _
     <DataContract(Name:="VendorType")> _
     Public Enum VendorType
        <EnumMember(Value:="0")> _
        CurrentCarrier

        <EnumMember(Value:="1")> _
        CoverageVerifier

    End Enum
End Namespace
