' Configuration edit actions. NA (0) is the default and shows as "N/A", and each member serializes
' as its own number.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Configuration
<Serializable()> _
<DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0/Configuration")> _
Public Enum ActionType
    <EnumMember(Value:="0")> <Description("N/A")> NA = 0
    <EnumMember(Value:="1")> Add = 1
    <EnumMember(Value:="2")> Edit = 2
    <EnumMember(Value:="3")> [Delete] = 3
End Enum
End Namespace
