' Separates restricted-entity searches from other entity searches as a byte, serialized under an
' explicit contract namespace.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.FraudPrevention

    ''' <summary>
    ''' The specific type of fraud prevention entity search
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention")>
    Public Enum EntitySearchType As Byte
        ''' <summary>
        ''' NA is hidden from browsable lists and has no Description.
        ''' </summary>
        <EnumMember(Value:="0")>
        <Browsable(False)>
        NA = 0

        <EnumMember(Value:="1")>
        <Description("Restricted Entity")>
        Restricted = 1

        <EnumMember(Value:="2")>
        <Description("Other Entity")>
        Other = 2
    End Enum

End Namespace
