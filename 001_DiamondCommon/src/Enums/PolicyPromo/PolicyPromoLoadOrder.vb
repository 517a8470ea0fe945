' Two members at 0 and 1; MaxPolicyPromoNum comes last with value 1, which equals the count of
' members before it.
Imports System.Runtime.Serialization

Namespace Enums.PolicyPromo
    <Serializable(), DataContract(Name:="PolicyPromoLoadOrder")> Public Enum PolicyPromoLoadOrder
        <EnumMember(Value:="0")> PolicyPromo
        <EnumMember(Value:="1")> MaxPolicyPromoNum
    End Enum
End Namespace
