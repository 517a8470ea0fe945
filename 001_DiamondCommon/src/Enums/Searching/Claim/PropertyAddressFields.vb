Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Searching.Claim

    ''' <summary>
    ''' Represents the searching options for the object being searched.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Searching/Claim")>
    Public Enum PropertyAddressFields

        ''' <summary>
        ''' Represents the HouseNumber Field [1] in a search.
        ''' </summary>
        <EnumMember(Value:="1"), Description("House Number")>
        HouseNumber = 1

        ''' <summary>
        ''' Represents the Street Field [2] in a search.
        ''' </summary>
        <EnumMember(Value:="2")>
        Street = 2

        ''' <summary>
        ''' Represents the Unit Field [3] in a search.
        ''' </summary>
        <EnumMember(Value:="3"), Description("Apartment\Suite Number")>
        ApartmentNumber = 3

        ''' <summary>
        ''' Represents the City Field [4] in a search.
        ''' </summary>
        <EnumMember(Value:="4")>
        City = 4

        ''' <summary>
        ''' Represents the State Field [5] in a search.
        ''' </summary>
        <EnumMember(Value:="5")>
        State = 5

        ''' <summary>
        ''' Represents the Zip Field [6] in a search.
        ''' </summary>
        <EnumMember(Value:="6")>
        Zip = 6

        ''' <summary>
        ''' Represents the County Field [7] in a search.
        ''' </summary>
        <EnumMember(Value:="7")>
        County = 7

        ''' <summary>
        ''' Represents the ClaimStatus Field [8] in a search.
        ''' </summary>
        <EnumMember(Value:="8"), Description("Claim Status")>
        ClaimStatus = 8

        ''' <summary>
        ''' Represents the PartialMatch Field [9] in a search.
        ''' </summary>
        <EnumMember(Value:="9"), Description("Partial Match")>
        PartialMatch = 9

    End Enum
End Namespace
