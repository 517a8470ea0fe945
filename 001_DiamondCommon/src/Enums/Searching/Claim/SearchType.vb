Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Searching.Claim

    ''' <summary>   
    ''' Represents the searching types for the given category.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Searching/Claim")>
    Public Enum SearchType

        ''' <summary>
        ''' Represents NA [0] in a search.
        ''' </summary>
        <EnumMember(Value:="0"), Description("N\A")>
        NA = 0

        ''' <summary>
        ''' Represents the Claim Number Field [11] in a search.
        ''' </summary>        
        <EnumMember(Value:="11"), Description("Claim Number")>
        ClaimNumber = 11

        ''' <summary>
        ''' Represents the Check Number Field [12] in a search.
        ''' </summary>
        <EnumMember(Value:="12"), Description("Check Number")>
        CheckNumber = 12

        ''' <summary>
        ''' Represents the Claimant Field [13] in a search.
        ''' </summary>
        <EnumMember(Value:="13")>
        Claimant = 13

        ''' <summary>
        ''' Represents the PolicyNumber Field [14] in a search.
        ''' </summary>
        <EnumMember(Value:="14"), Description("Policy Number")>
        PolicyNumber = 14

        ''' <summary>
        ''' Represents the PropertyAddress Field [15] in a search.
        ''' </summary>
        <EnumMember(Value:="15"), Description("Property Address")>
        PropertyAddress = 15

        ''' <summary>
        ''' Represents the ClaimControlId Field [17] in a search.
        ''' </summary>
        <EnumMember(Value:="17"), Description("ClaimControlId")>
        ClaimControlId = 17

        ''' <summary>
        ''' Represents the ClaimantLicense Field [18] in a search.
        ''' </summary>
        <EnumMember(Value:="18"), Description("Driver's License Number")>
        DriversLicenseNumber = 18

        ''' <summary>
        ''' Represents the InsideAdjuster Field [19] in a search.
        ''' </summary>
        <EnumMember(Value:="19"), Description("Inside Adjuster")>
        InsideAdjuster = 19

        ''' <summary>
        ''' Represents the LossDate Field [20] in a search.
        ''' </summary>
        <EnumMember(Value:="20"), Description("Loss Date")>
        LossDate = 20

        ''' <summary>
        ''' Represents the OutsideAdjuster Field [21] in a search.
        ''' </summary>
        <EnumMember(Value:="21"), Description("Outside Adjuster")>
        OutsideAdjuster = 21

        ''' <summary>
        ''' Represents the ReportedByDate Field [22] in a search.
        ''' </summary>
        <EnumMember(Value:="22"), Description("Reported By Date")>
        ReportedByDate = 22

        ''' <summary>
        ''' Represents the SocialSecurityNumber Field [23] in a search.
        ''' </summary>
        <EnumMember(Value:="23"), Description("Social Security Number")>
        SocialSecurityNumber = 23

        ''' <summary>
        ''' Represents the Supervisor Field [24] in a search.
        ''' </summary>
        <EnumMember(Value:="24"), Description("Supervisor")>
        Supervisor = 24

        ''' <summary>
        ''' Represents the VehicleIdenficationNumber Field [25] in a search.
        ''' </summary>
        <EnumMember(Value:="25"), Description("Vehicle Identification Number")>
        VehicleIdenficationNumber = 25

        ''' <summary>
        ''' Represents the ByEmailAddress field [26] in a search
        ''' </summary>
        <EnumMember(Value:="26"), Description("By Email Address")>
        ByEmailAddress = 26

        ''' <summary>
        ''' Represents the Loss Date - Claimants field [27] in a search
        ''' </summary>
        <EnumMember(Value:="27"), Description("Loss Date - Claimants")>
        LossDateClaimants = 27

    End Enum
End Namespace
