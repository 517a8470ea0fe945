' Enumerates future event kinds, serialized by number in text; None at 0 means no event, and two
' actions have separate notice members: NonRenew and NonRenewNotice, AutoManCancel and
' AutoManCancelNotice.
Namespace Enums.FutureEvents
<Serializable()>
<Runtime.Serialization.DataContract(Name:="FutureEventsType")>
Public Enum FutureEventsType

    <Runtime.Serialization.EnumMember(Value:="0")>
    None = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    NonRenew = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    AutoManCancel = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    NonRenewNotice = 3

    <Runtime.Serialization.EnumMember(Value:="4")>
    AutoNonRenew = 4

    <Runtime.Serialization.EnumMember(Value:="5")>
    AutoManCancelNotice = 5

End Enum
End Namespace
