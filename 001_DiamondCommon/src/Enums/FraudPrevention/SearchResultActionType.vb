Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.FraudPrevention

    ''' <summary>
    ''' The specific action type based on the searched result
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention")>
    Public Enum SearchResultActionType As Byte

        <EnumMember(Value:="0")>
        <Browsable(False)>
        NA = 0

        ''' <summary>
        ''' Stop is a Visual Basic keyword, so the member name needs brackets; the wire value is
        ''' still 1.
        ''' </summary>
        <EnumMember(Value:="1")>
        [Stop] = 1

        <EnumMember(Value:="2")>
        Warn = 2

    End Enum

End Namespace
