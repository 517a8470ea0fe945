' Names how a person relates to the policyholder, numbered 0 through 12 by declaration order to
' match the EnumMember strings.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="RelationshipType")>
    Public Enum RelationshipType
        <EnumMember(Value:="0")>
        None

        <EnumMember(Value:="1")>
        BrotherSisterOfPolicyHolder

        <EnumMember(Value:="2")>
        ChildOfPolicyHolder

        <EnumMember(Value:="3")>
        EmployeeOfPolicyHolder

        <EnumMember(Value:="4")>
        ParentGuardianOfPolicyHolder

        ''' <summary>
        ''' PolicyHolder2 sits at 5 while PolicyHolder is 8, because values come from position
        ''' alone. Moving either member would change the number stored for it.
        ''' </summary>
        <EnumMember(Value:="5")>
        PolicyHolder2

        <EnumMember(Value:="6")>
        NoVehicleOperatorInvolved

        <EnumMember(Value:="7")>
        OtherRelationToPolicyHolder

        <EnumMember(Value:="8")>
        PolicyHolder

        <EnumMember(Value:="9")>
        SpouseOfPolicyHolder

        <EnumMember(Value:="10")>
        RelationshipNotKnown

        <EnumMember(Value:="11")>
        NotRelatedToPolicyHolder

        <EnumMember(Value:="12")>
        TenantOfPolicyHolder
    End Enum
End Namespace
