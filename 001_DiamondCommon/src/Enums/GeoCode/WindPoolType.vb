' Records a geocode wind pool result; NotFound is the explicit 0.
Namespace Enums.GeoCode
<Serializable()>
<Runtime.Serialization.DataContract(Name:="WindPoolType")>
Public Enum WindPoolType

    <Runtime.Serialization.EnumMember(Value:="0")>
    NotFound = 0

    ''' <summary>
    ''' Later members number themselves by position, from Yes at 1 through GulfFront at 8, matching
    ''' the EnumMember strings; inserting one mid-list shifts every later value.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="1")>
    Yes

    <Runtime.Serialization.EnumMember(Value:="2")>
    No

    <Runtime.Serialization.EnumMember(Value:="3")>
    Seacoast

    <Runtime.Serialization.EnumMember(Value:="4")>
    Beach

    <Runtime.Serialization.EnumMember(Value:="5")>
    NotApplicable

    <Runtime.Serialization.EnumMember(Value:="6")>
    Zone1

    <Runtime.Serialization.EnumMember(Value:="7")>
    Zone2

    <Runtime.Serialization.EnumMember(Value:="8")>
    GulfFront

End Enum
End Namespace
