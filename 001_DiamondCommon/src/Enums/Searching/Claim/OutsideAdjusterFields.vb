Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Searching.Claim

    ''' <summary>
    ''' Represents the searching options for the object being searched.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Searching/Claim")>
    Public Enum OutsideAdjusterFields

        ''' <summary>
        ''' Represents the FirstName Field [1] in a search.
        ''' </summary>
        <EnumMember(Value:="1"), Description("First Name")>
        FirstName = 1

        ''' <summary>
        ''' Represents the LastName Field [2] in a search.
        ''' </summary>
        <EnumMember(Value:="2"), Description("Last Name")>
        LastName = 2

        ''' <summary>
        ''' Represents the ClaimStatus Field [3] in a search.
        ''' </summary>
        <EnumMember(Value:="3"), Description("Claim Status")>
        ClaimStatus = 3

        ''' <summary>
        ''' Represents the PartialMatch Field [4] in a search.
        ''' </summary>
        <EnumMember(Value:="4"), Description("Partial Match")>
        PartialMatch = 4

    End Enum
End Namespace
