' Lists phone number types. Values are mostly implicit, counting up from BLANK at -1 and
' restarting at 1000 for the user-defined types, and each EnumMember string matches the resulting
' number.
Namespace Enums

    <Serializable()> <Runtime.Serialization.DataContract(Name:="PhoneType")> Public Enum PhoneType

        ''' <summary>
        ''' Used as default value for PhoneEnteredT.PhoneType column in DB
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="-1")> BLANK = -1

        ''' <summary>
        ''' None takes 0 implicitly, one past BLANK. EditorBrowsable Never hides it from
        ''' IntelliSense, but it still exists and serializes as "0". Home through Other then count
        ''' up to 6.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> <Runtime.Serialization.EnumMember(Value:="0")> None
        <Runtime.Serialization.EnumMember(Value:="1")> Home
        <Runtime.Serialization.EnumMember(Value:="2")> Business
        <Runtime.Serialization.EnumMember(Value:="3")> Fax
        <Runtime.Serialization.EnumMember(Value:="4")> Cellular
        <Runtime.Serialization.EnumMember(Value:="5")> Pager
        <Runtime.Serialization.EnumMember(Value:="6")> Other
        <Runtime.Serialization.EnumMember(Value:="1000")> UserDef1 = 1000
        ''' <summary>
        ''' These follow UserDef1 = 1000, so UserDef2 through UserDef5 become 1001 to 1004, matching
        ''' their EnumMember strings.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="1001")> UserDef2
        <Runtime.Serialization.EnumMember(Value:="1002")> UserDef3
        <Runtime.Serialization.EnumMember(Value:="1003")> UserDef4
        <Runtime.Serialization.EnumMember(Value:="1004")> UserDef5

    End Enum


End Namespace
