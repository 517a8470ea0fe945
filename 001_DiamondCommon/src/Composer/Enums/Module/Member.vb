' Declares serializable data-contract enums for the Composer module, covering field roles, load
' modes, product kinds and storage locations. Each EnumMember string repeats the member's number,
' so serialized values are numbers rather than names.
Imports System.Runtime.Serialization

Namespace Composer.Enums.Module

  <Serializable(), DataContract(Name:="FieldType")> _
  Public Enum FieldType
    ''' <summary>
    ''' NotAssigned is zero, so a FieldType variable that was never set reads as NotAssigned.
    ''' </summary>
    <EnumMember(Value:="0")> NotAssigned = 0
    <EnumMember(Value:="1")> TypeID = 1
    <EnumMember(Value:="2")> Description = 2
    <EnumMember(Value:="3")> VersionID = 3
    <EnumMember(Value:="4")> Order = 4
    <EnumMember(Value:="5")> Other = 5
    <EnumMember(Value:="6")> added_date = 6
    <EnumMember(Value:="7")> last_modified_date = 7
    <EnumMember(Value:="8")> pcadded_date = 8
    <EnumMember(Value:="9")> OtherTypeID = 9
    <EnumMember(Value:="10")> OtherTypeDescription = 10
    <EnumMember(Value:="11")> UniqueID = 11
  End Enum

  <Serializable(), DataContract(Name:="Customer")> _
  Public Enum Customer
    <EnumMember(Value:="104")> Template = 104
  End Enum

  <Serializable(), DataContract(Name:="LoadType")> _
  Public Enum LoadType
    ''' <summary>
    ''' Normal is zero and is the value an unset LoadType takes.
    ''' </summary>
    <EnumMember(Value:="0")> Normal = 0
    <EnumMember(Value:="1")> FromLatestRevision = 1
    <EnumMember(Value:="2")> LastMergedVersion = 2
  End Enum

  <Serializable(), DataContract(Name:="ProductType")> _
  Public Enum ProductType
    <EnumMember(Value:="0")> NotAssigned = 0
    <EnumMember(Value:="1")> Diamond = 1
    <EnumMember(Value:="2")> DiamondPublisher = 2
    <EnumMember(Value:="3")> RuleEngine = 3
  End Enum

  <Serializable(), DataContract(Name:="Location")> _
  Public Enum Location
    <EnumMember(Value:="0")> CurrentOrWorkspace = 0
    <EnumMember(Value:="1")> Current = 1
    <EnumMember(Value:="2")> Workspace = 2
    ''' <summary>
    ''' CurrentAndWorkspace is 3, equal to Current (1) plus Workspace (2). CurrentOrWorkspace is 0,
    ''' the default.
    ''' </summary>
    <EnumMember(Value:="3")> CurrentAndWorkspace = 3
    <EnumMember(Value:="4")> History = 4
  End Enum

End Namespace
