Imports System.Runtime.Serialization

Namespace Enums.Claims
    ''' <summary>
    ''' The built-in types use 1 to 4, and numbers 5 to 49 are unused. The user-defined slots fill
    ''' 50 to 99, with UserDefinedN equal to 50 + N. For example, UserDefined12 is 62 and
    ''' UserDefined49 is 99.
    ''' </summary>
    <Serializable(), DataContract(Name:="ClaimType")>
    Public Enum ClaimType
        ''' <summary>
        ''' Zero is the default of any ClaimType variable, so a field that is never set reads as
        ''' NotAssigned and is written as "0".
        ''' </summary>
        <EnumMember(Value:="0")>
        NotAssigned = 0
        ''' <summary>
        ''' For every member the Value text is the same digits as its number, so the wire form and
        ''' the stored integer agree. Keep the two in step, because the data contract serializer
        ''' maps by the text, not by the number.
        ''' </summary>
        <EnumMember(Value:="1")>
        Normal = 1
        <EnumMember(Value:="2")>
        FastTrack = 2
        <EnumMember(Value:="3")>
        RecordOnly = 3
        ''' <summary>
        ''' Numbers 5 to 49 have no member. A ClaimType cast from such an integer, or from anything
        ''' above 99, cannot be written by the data contract serializer and throws a
        ''' SerializationException. Incoming text that matches no Value string also fails to read.
        ''' </summary>
        <EnumMember(Value:="4")>
        Denied = 4

        ''' <summary>
        ''' The wire value of each user-defined slot is its number as text, so renaming a slot does
        ''' not change what is sent. Changing the Value string does.
        ''' </summary>
        <EnumMember(Value:="50")>
        UserDefined0 = 50
        ''' <summary>
        ''' The values run from 50 to 99 with no gaps, so adding 50 to any index from 0 to 49 always
        ''' lands on a defined member.
        ''' </summary>
        <EnumMember(Value:="51")>
        UserDefined1 = 51
        <EnumMember(Value:="52")>
        UserDefined2 = 52
        <EnumMember(Value:="53")>
        UserDefined3 = 53
        <EnumMember(Value:="54")>
        UserDefined4 = 54
        <EnumMember(Value:="55")>
        UserDefined5 = 55
        <EnumMember(Value:="56")>
        UserDefined6 = 56
        <EnumMember(Value:="57")>
        UserDefined7 = 57
        <EnumMember(Value:="58")>
        UserDefined8 = 58
        <EnumMember(Value:="59")>
        UserDefined9 = 59
        <EnumMember(Value:="60")>
        UserDefined10 = 60
        <EnumMember(Value:="61")>
        UserDefined11 = 61
        <EnumMember(Value:="62")>
        UserDefined12 = 62
        <EnumMember(Value:="63")>
        UserDefined13 = 63
        <EnumMember(Value:="64")>
        UserDefined14 = 64
        <EnumMember(Value:="65")>
        UserDefined15 = 65
        <EnumMember(Value:="66")>
        UserDefined16 = 66
        <EnumMember(Value:="67")>
        UserDefined17 = 67
        <EnumMember(Value:="68")>
        UserDefined18 = 68
        <EnumMember(Value:="69")>
        UserDefined19 = 69
        <EnumMember(Value:="70")>
        UserDefined20 = 70
        <EnumMember(Value:="71")>
        UserDefined21 = 71
        <EnumMember(Value:="72")>
        UserDefined22 = 72
        <EnumMember(Value:="73")>
        UserDefined23 = 73
        <EnumMember(Value:="74")>
        UserDefined24 = 74
        ''' <summary>
        ''' Worked example: slot 25 gives 50 + 25 = 75, and the member is written on the wire as the
        ''' string "75".
        ''' </summary>
        <EnumMember(Value:="75")>
        UserDefined25 = 75
        <EnumMember(Value:="76")>
        UserDefined26 = 76
        <EnumMember(Value:="77")>
        UserDefined27 = 77
        <EnumMember(Value:="78")>
        UserDefined28 = 78
        <EnumMember(Value:="79")>
        UserDefined29 = 79
        <EnumMember(Value:="80")>
        UserDefined30 = 80
        <EnumMember(Value:="81")>
        UserDefined31 = 81
        <EnumMember(Value:="82")>
        UserDefined32 = 82
        <EnumMember(Value:="83")>
        UserDefined33 = 83
        <EnumMember(Value:="84")>
        UserDefined34 = 84
        <EnumMember(Value:="85")>
        UserDefined35 = 85
        <EnumMember(Value:="86")>
        UserDefined36 = 86
        <EnumMember(Value:="87")>
        UserDefined37 = 87
        <EnumMember(Value:="88")>
        UserDefined38 = 88
        <EnumMember(Value:="89")>
        UserDefined39 = 89
        <EnumMember(Value:="90")>
        UserDefined40 = 90
        <EnumMember(Value:="91")>
        UserDefined41 = 91
        <EnumMember(Value:="92")>
        UserDefined42 = 92
        <EnumMember(Value:="93")>
        UserDefined43 = 93
        <EnumMember(Value:="94")>
        UserDefined44 = 94
        <EnumMember(Value:="95")>
        UserDefined45 = 95
        <EnumMember(Value:="96")>
        UserDefined46 = 96
        <EnumMember(Value:="97")>
        UserDefined47 = 97
        <EnumMember(Value:="98")>
        UserDefined48 = 98
        ''' <summary>
        ''' UserDefined49 is the last slot, so slots 0 to 49 give fifty user-defined types and 99 is
        ''' the highest defined value.
        ''' </summary>
        <EnumMember(Value:="99")>
        UserDefined49 = 99
    End Enum
End Namespace
