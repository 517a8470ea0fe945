' Classifies what a limit value represents. SoapType and XmlType place the enum in a fixed XML
' namespace. XmlSerializer writes member names, so renaming a member changes XML output, while
' DataContract output, driven by the EnumMember numbers, does not.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Limit
<Serializable>
<SoapType(Namespace:="http://www.kestrel.example/common/enums/limit")>
<XmlType(Namespace:="http://www.kestrel.example/common/enums/limit")>
<DataContract(Name:="LimitType")>
Public Enum LimitType

    ''' <summary>
    ''' PerPerson is 0, so an unset LimitType field reads as PerPerson rather than as no limit type.
    ''' </summary>
    <EnumMember([Value]:="0")>
    PerPerson = 0

    <EnumMember([Value]:="1")>
    PerOccurrence = 1

    <EnumMember([Value]:="2")>
    Deductible = 2

    <EnumMember([Value]:="3")>
    Manual = 3

    <EnumMember([Value]:="4")>
    OtherLimit = 4

    <EnumMember([Value]:="5")>
    OtherDeductible = 5

    <EnumMember([Value]:="6")>
    GroupNumbers = 6

    <EnumMember([Value]:="7")>
    TrailerInterchange = 7
    <EnumMember(Value:="8")>
    IfAnyBasis = 8
    <EnumMember(Value:="9")>
    CostOfHire = 9
    <EnumMember(Value:="10")>
    SpecifiedCauseOfLoss = 10
    <EnumMember(Value:="11")>
    BaseRate = 11
    <EnumMember(Value:="12")>
    Checkbox = 12

    <EnumMember(Value:="13")>
    WorkLoss = 13
    <EnumMember(Value:="14")>
    AccidentalDeath = 14
    <EnumMember(Value:="15")>
    FuneralExpense = 15
    <EnumMember(Value:="16")>
    MedicalExpense = 16
    <EnumMember(Value:="17")>
    Total = 17

End Enum
End Namespace
