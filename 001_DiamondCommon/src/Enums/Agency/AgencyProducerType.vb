' Producer kind, individual or entity, stored as a Byte whose explicit values match the contract
' strings, with 0 meaning not applicable.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Agency
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Enum AgencyProducerType As Byte
    <EnumMember(Value:="0")> <Description("N/A")> NA = 0
    <EnumMember(Value:="1")> <Description("Individual")> Individual = 1
    <EnumMember(Value:="2")> <Description("Entity")> Entity = 2
End Enum
End Namespace
