Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Searching.Claim

    ''' <summary>
    ''' Represents the searching options for the object being searched.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Searching/Claim")>
    Public Enum ClaimantFields

        ''' <summary>
        ''' Represents the FirstName Field [1] in a search.
        ''' </summary>
        <EnumMember(Value:="1"), Description("First Name")>
        FirstName = 1

        ''' <summary>
        ''' Represents the MiddleName Field [2] in a search.
        ''' </summary>
        <EnumMember(Value:="2"), Description("Middle Name")>
        MiddleName = 2

        ''' <summary>
        ''' Represents the LastName Field [3] in a search.
        ''' </summary>
        <EnumMember(Value:="3"), Description("Last Name")>
        LastName = 3

        ''' <summary>
        ''' Represents the DisplayName Field [4] in a search.
        ''' </summary>
        <EnumMember(Value:="4"), Description("Display Name")>
        DisplayName = 4

        ''' <summary>
        ''' Represents the DOB Field [5] in a search.
        ''' </summary>
        <EnumMember(Value:="5")>
        DOB = 5

        ''' <summary>
        ''' Represents the Zip Field [6] in a search.
        ''' </summary>
        <EnumMember(Value:="6")>
        Zip = 6

        ''' <summary>
        ''' Represents the PhoneNumber Field [7] in a search.
        ''' </summary>
        <EnumMember(Value:="7"), Description("Phone Number")>
        PhoneNumber = 7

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
