' Describes the kind of policy held with a prior carrier as bit values that combine with Or. The
' single bits are 1, 2, 4, 8 and 16, and Unknown is -1.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums

    <Serializable()>
    <DataContract(Name:="PriorCarrierPolicyType")>
    Public Enum PriorCarrierPolicyType
        <EnumMember(Value:="0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        None = 0

        <EnumMember(Value:="-1")>
        Unknown = -1

        <EnumMember(Value:="1")>
        Personal = 1

        <EnumMember(Value:="2")>
        Commercial = 2

        <EnumMember(Value:="4")>
        Auto = 4

        ''' <summary>
        ''' Evaluates to 1 Or 4 = 5, but DataContract writes the literal EnumMember text rather than
        ''' 5. The same holds for the three combined members below, whose values are 6, 10 and 18.
        ''' </summary>
        <EnumMember(Value:="Personal Or Auto")>
        PersonalAuto = Personal Or Auto

        <EnumMember(Value:="Commercial Or Auto")>
        CommercialAuto = Commercial Or Auto

        ''' <summary>
        ''' Refers to GeneralLiabilityFlag, which is declared further down; VB allows this inside an
        ''' enum, and 2 Or 8 gives 10.
        ''' </summary>
        <EnumMember(Value:="Commercial Or GeneralLiabilityFlag")>
        GeneralLiability = Commercial Or GeneralLiabilityFlag

        <EnumMember(Value:="Commercial Or PropertyFlag")>
        CommercialProperty = Commercial Or PropertyFlag

        'deprecated
        <EnumMember(Value:="8")> <EditorBrowsable(EditorBrowsableState.Never)>
        GeneralLiabilityFlag = 8

        'deprecated
        <EnumMember(Value:="16")> <EditorBrowsable(EditorBrowsableState.Never)>
        PropertyFlag = 16
    End Enum

End Namespace
