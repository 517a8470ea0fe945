' Defines two data-contract enums that mark how data fields and hydration are treated. Each
' member's EnumMember string repeats its number, so the serialized form carries the number, not
' the name.
Imports System.Runtime.Serialization

Namespace Attributes
  <DataContract(Name:="DataFieldModifiers"), Serializable()> _
  Public Enum DataFieldModifiers
    <EnumMember(Value:="0")> None = 0
    <EnumMember(Value:="1")> Exclude = 1
    <EnumMember(Value:="3")> PrimaryKey = 3
    <EnumMember(Value:="5")> AutoIncrement = 5

    <EnumMember(Value:="9")> MaxNum = 9
  End Enum

  <DataContract(Name:="HydrationModifiers"), Serializable()> _
  Public Enum HydrationModifiers
    <EnumMember(Value:="0")> None = 0
    <EnumMember(Value:="1")> IncludeHydrate = 1
    <EnumMember(Value:="2")> IncludeDehydrate = 2
    ''' <summary>
    ''' IncludeAll is 3, which is IncludeHydrate (1) plus IncludeDehydrate (2).
    ''' </summary>
    <EnumMember(Value:="3")> IncludeAll = 3
    <EnumMember(Value:="4")> ExcludeHydrate = 4
    <EnumMember(Value:="8")> ExcludeDehydrate = 8
    <EnumMember(Value:="16")> XmlOnly = 16
    <EnumMember(Value:="64")> DatasetOnly = 64
    ''' <summary>
    ''' ExcludeAll is 12, which is ExcludeHydrate (4) plus ExcludeDehydrate (8).
    ''' </summary>
    <EnumMember(Value:="12")> ExcludeAll = 12
  End Enum


End Namespace
