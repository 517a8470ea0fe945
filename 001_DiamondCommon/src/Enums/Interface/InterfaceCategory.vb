' Classifies external interfaces by category; each member serializes as its number in text, and
' most carry a Description with spaced display text.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Interface

    ''' <remarks>Ideally, stay in alphabetic order by 'value' (not Enum Name)</remarks>
    <Serializable()>
    <DataContract(Name:="InterfaceCategory")>
    Public Enum InterfaceCategory

        ''' <summary>
        ''' NA is the default 0; its Description shows "N/A".
        ''' </summary>
        <EnumMember(Value:="0")>
        <Description("N/A")>
        NA = 0

        ''' <summary>
        ''' ESign, Printing, Notifications and EFT carry no Description attribute.
        ''' </summary>
        <EnumMember(Value:="1")>
        ESign = 1

        <EnumMember(Value:="2")>
        <Description("Vehicle Information")>
        VehicleInformation = 2

        <EnumMember(Value:="3")>
        Printing = 3

        <EnumMember(Value:="4")>
        <Description("Driver Information")>
        DriverInformation = 4

        <EnumMember(Value:="5")>
        <Description("Claim Property Appraisal")>
        ClaimPropertyAppraisal = 5

        <EnumMember(Value:="6")>
        <Description("Predictive Analytics")>
        PredictiveAnalytics = 6

        <EnumMember(Value:="7")>
        <Description("Location Information")>
        LocationInformation = 7

        <EnumMember(Value:="8")>
        <Description("Driver Discovery")>
        DriverDiscovery = 8

        <EnumMember(Value:="9")>
        <Description("DMV Reporting")>
        DMVReporting = 9

        <EnumMember(Value:="10")>
        Notifications = 10

        <EnumMember(Value:="11")>
        <Description("Claim Search")>
        ClaimSearch = 11

        <EnumMember(Value:="12")>
        EFT = 12

        <EnumMember(Value:="13")>
        <Description("Advanced Logging")>
        AdvancedLogging = 13

        <EnumMember(Value:="14")>
        <Description("Address Verification")>
        AddressVerification = 14

        <EnumMember(Value:="15")>
        <Description("Loss History")>
        LossHistory = 15

        <EnumMember(Value:="16")>
        <Description("Property Inspection")>
        PropertyInspection = 16

        <EnumMember(Value:="17")>
        <Description("Claim Reporting")>
        ClaimReporting = 17

        ''' <summary>
        ''' DriverandVehicleDiscovery is its own category, apart from DriverDiscovery at 8 and
        ''' VehicleInformation at 2; its Description restores the spacing and capital letter the
        ''' name drops.
        ''' </summary>
        <EnumMember(Value:="18")>
        <Description("Driver and Vehicle Discovery")>
        DriverandVehicleDiscovery = 18

        <EnumMember(Value:="19")>
        <Description("Policy Reporting")>
        PolicyReporting = 19

        ''' <summary>
        ''' The Description keeps the hyphen that the member name can't hold.
        ''' </summary>
        <EnumMember(Value:="20")>
        <Description("CMS-Medicare Reporting")>
        CMSMedicareReporting = 20

        <EnumMember(Value:="21")>
        <Description("Claim Vehicle Appraisal")>
        ClaimVehicleAppraisal = 21

        <EnumMember(Value:="22")>
        <Description("Claim Digital Payment")>
        ClaimDigitalPayment = 22


        <EnumMember(Value:="23")>
        <Description("Claim Vehicle Salvage")>
        ClaimVehicleSalvage = 23

        <EnumMember(Value:="24")>
        <Description("Personal Auto Data")>
        PersonalAutoData = 24

        ''' <summary>
        ''' Numbering skips 25 here; 26 is the next used value, and the EnumMember string must stay
        ''' equal to it.
        ''' </summary>
        <EnumMember(Value:="26")>
        <Description("Payment Processing")>
        PaymentProcessing = 26

        'This is unassigned 27

        <EnumMember(Value:="29")>
        <Description("Schedule Item Import")>
        ScheduleItemImport = 29

        'This is unassigned 30

        <EnumMember(Value:="31")>
        <Description("OFAC Reporting")>
        OFACReporting = 31

        ''' <summary>
        ''' Across this range, values skip 27, 28 and 30, so a new member should take 34 or a number
        ''' checked as unused, not simply the next position in the list.
        ''' </summary>
        <EnumMember(Value:="32")>
        <Description("Insurance Verification")>
        InsuranceVerification = 32

        ''' <summary>
        ''' Download's Description is the same as its member name.
        ''' </summary>
        <EnumMember(Value:="33")>
        <Description("Download")>
        Download = 33

    End Enum

End Namespace
