' Gives third-party type codes 53 to 55 for SR22, SR26 and SR50 filings. The contract name differs
' from the type name.
Namespace Enums.ThirdParty.INBMV
    <Serializable, System.Runtime.Serialization.DataContract(Name:="INBMVProductType")>
    Public Enum INBMVThirdPartyType
        <System.Runtime.Serialization.EnumMember(Value:="53")> INBMVSR22Filing = 53
        <System.Runtime.Serialization.EnumMember(Value:="54")> INBMVSR26Filing = 54
        <System.Runtime.Serialization.EnumMember(Value:="55")> INBMVSR50Filing = 55
    End Enum
End Namespace
