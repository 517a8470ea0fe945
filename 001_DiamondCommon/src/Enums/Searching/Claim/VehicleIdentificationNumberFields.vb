Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Searching.Claim

    ''' <summary>
    ''' Represents the searching options for the object being searched.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Searching/Claim")>
    Public Enum VehicleIdentificationNumberFields

        ''' <summary>
        ''' Represents the VehicleIdentificationNumber Field [1] in a search.
        ''' </summary>
        <EnumMember(Value:="1"), Description("Vehicle Identification Number")>
        VehicleIdentificationNumber = 1

        ''' <summary>
        ''' Represents the ClaimStatus Field [2] in a search.
        ''' </summary>
        <EnumMember(Value:="2"), Description("Claim Status")>
        ClaimStatus = 2

        ''' <summary>
        ''' Represents the PartialMatch Field [3] in a search.
        ''' </summary>
        <EnumMember(Value:="3"), Description("Partial Match")>
        PartialMatch = 3

    End Enum
End Namespace
