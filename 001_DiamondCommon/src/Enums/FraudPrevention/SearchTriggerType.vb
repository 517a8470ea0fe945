' Names what starts a fraud prevention search (submit, promote or issue) as a byte with an
' explicit contract namespace.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.FraudPrevention

    ''' <summary>
    ''' The specific object trigger type
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention")>
    Public Enum SearchTriggerType As Byte

        ''' <summary>
        ''' NA, the default 0, is hidden from browsable lists.
        ''' </summary>
        <EnumMember(Value:="0")>
        <Browsable(False)>
        NA = 0

        <EnumMember(Value:="1")>
        Submit = 1

        <EnumMember(Value:="2")>
        Promote = 2

        <EnumMember(Value:="3")>
        Issue = 3

    End Enum

End Namespace
