Imports System.Runtime.Serialization
Namespace Enums.Web
''' <summary>
''' Members number implicitly from 0 to 19, matching their EnumMember strings. SmartDataWarehouse is
''' 0, the value of an unset field.
''' </summary>
Public Enum E2ValueEstimator
  ''' <summary>
  ''' Defines the value estimator kinds, each tagged with an EnumMember string that is the decimal
  ''' form of its implicit numeric value.
  ''' </summary>
  <EnumMember(Value:="0")> SmartDataWarehouse
  <EnumMember(Value:="1")> Residential
  <EnumMember(Value:="2")> ResidentialPro
  <EnumMember(Value:="3")> AA
  <EnumMember(Value:="4")> AAPro
  <EnumMember(Value:="5")> Exterior
  <EnumMember(Value:="6")> FullResidential
  <EnumMember(Value:="7")> FullAA
  <EnumMember(Value:="8")> AdditionalStructures
  <EnumMember(Value:="9")> QuickCommercialStructures
  <EnumMember(Value:="10")> QCEProStructures
  <EnumMember(Value:="11")> FarmAndRanch
  <EnumMember(Value:="12")> HomesteadStructures
  ''' <summary>
  ''' Values come only from position. A member inserted above this point shifts every later number,
  ''' so the hand-written EnumMember strings below would no longer equal their values.
  ''' </summary>
  <EnumMember(Value:="13")> ProntoResidential
  <EnumMember(Value:="14")> ProntoLiteResidential
  <EnumMember(Value:="15")> ProntoCommercial
  <EnumMember(Value:="16")> ProntoLiteCommercial
  <EnumMember(Value:="17")> InVision
  <EnumMember(Value:="18")> InQuest
  ''' <summary>
  ''' As the last member, this gives the highest value, 19.
  ''' </summary>
  <EnumMember(Value:="19")> ResidentialBanking
End Enum
End Namespace
