Imports System.ComponentModel

Namespace Enums.UIConfig

    ''' <summary>
    ''' Values are sparse. The lower CoverageDetail fields sit between 12 and 149, while members
    ''' from 1000 up mix Location, Building, Policy and more CoverageDetail fields, so a name's
    ''' prefix cannot be inferred from its number range. Only listed values can be written by
    ''' DataContractSerializer; 14, for example, has no member.
    ''' </summary>
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Name]:="UIPremiumAuditFieldType")>
    Public Enum UIPremiumAuditFieldType
        ''' <summary>
        ''' NA is 0, so an enum field of this type that is never assigned holds NA by default.
        ''' Because EnumMember sets Value to "0", DataContractSerializer writes that default as "0"
        ''' rather than as the name "NA". Code reading DescriptionAttribute gets "N/A" for it.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="0")>
        <Description("N/A")>
        NA = 0
        ''' <summary>
        ''' Each EnumMember Value repeats the member's own number as text, so the serialized form is
        ''' numeric: this member is written as "12", not as its name. Renaming a member keeps that
        ''' contract, but changing a number without its Value string makes the two disagree.
        ''' CoverageDetail has eighteen members in all, twelve below 1000 and six at 1006 to 1008
        ''' and 1010 to 1012.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="12")>
        <Description("CoverageDetail - Number of Locations")>
        CoverageDetailNumberOfLocations = 12
        <System.Runtime.Serialization.EnumMember(Value:="13")>
        <Description("CoverageDetail - Number of Part time Employees")>
        CoverageDetailNumberOfParttimeEmployees = 13
        <System.Runtime.Serialization.EnumMember(Value:="30")>
        <Description("CoverageDetail - Number of Employees")>
        CoverageDetailNumberOfEmployees = 30
        <System.Runtime.Serialization.EnumMember(Value:="66")>
        <Description("CoverageDetail - Number of Plates")>
        CoverageDetailNumberOfPlates = 66
        ''' <summary>
        ''' Partners at 86 and Volunteers at 87 are adjacent, but the numbering elsewhere skips
        ''' values. Any code that loops over a numeric range must therefore test each value with
        ''' Enum.IsDefined rather than assume a member exists.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="86")>
        <Description("CoverageDetail - Number of Partners")>
        CoverageDetailNumberOfPartners = 86
        <System.Runtime.Serialization.EnumMember(Value:="87")>
        <Description("CoverageDetail - Number of Volunteers")>
        CoverageDetailNumberOfVolunteers = 87
        <System.Runtime.Serialization.EnumMember(Value:="100")>
        <Description("CoverageDetail - Number of Driver Trips")>
        CoverageDetailNumberOfDriverTrips = 100
        <System.Runtime.Serialization.EnumMember(Value:="102")>
        <Description("CoverageDetail - Total Number of Trips")>
        CoverageDetailTotalNumberOfTrips = 102
        ''' <summary>
        ''' The four Sales members run without a gap from 146 to 149. Their Descriptions carry a
        ''' second " - ", so splitting "CoverageDetail - Sales - Manufacturers" on the first
        ''' separator gives the level "CoverageDetail" and the field "Sales - Manufacturers".
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="146")>
        <Description("CoverageDetail - Sales - Manufacturers")>
        CoverageDetailSalesManufacturers = 146
        <System.Runtime.Serialization.EnumMember(Value:="147")>
        <Description("CoverageDetail - Sales - Restaurants")>
        CoverageDetailSalesRestaurants = 147
        <System.Runtime.Serialization.EnumMember(Value:="148")>
        <Description("CoverageDetail - Sales - Package Stores")>
        CoverageDetailSalesPackageStores = 148
        <System.Runtime.Serialization.EnumMember(Value:="149")>
        <Description("CoverageDetail - Sales - Clubs")>
        CoverageDetailSalesClubs = 149
        ''' <summary>
        ''' From here the values run 1000 to 1018 with no gaps, nineteen members in all. Seven are
        ''' Location members: 1000 to 1005 and 1017.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1000")>
        <Description("Location - Number of Class I Regular Employees")>
        LocationNumberOfClassIRegularEmployees = 1000
        <System.Runtime.Serialization.EnumMember(Value:="1001")>
        <Description("Location - Number of Class I Other Employees")>
        LocationNumberOfClassIOtherEmployees = 1001
        ''' <summary>
        ''' The two Class II descriptions split whole numbers at 25: 24 belongs to 1002 ("&lt; 25")
        ''' and 25 to 1003 ("&gt; 24"). Every whole number therefore falls in exactly one of them.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1002")>
        <Description("Location - Number of Class II Non-Employees < 25")>
        LocationNumberOfClassIINonEmployeesUnder25 = 1002
        <System.Runtime.Serialization.EnumMember(Value:="1003")>
        <Description("Location - Number of Class II Non-Employees > 24")>
        LocationNumberOfClassIINonEmployeesOver24 = 1003
        <System.Runtime.Serialization.EnumMember(Value:="1004")>
        <Description("Location - Payroll")>
        LocationPayroll = 1004
        <System.Runtime.Serialization.EnumMember(Value:="1005")>
        <Description("Location - Classification")>
        LocationClassification = 1005
        ''' <summary>
        ''' Cost of Hire, Per Unit and Per Day sit between Location - Classification (1005) and
        ''' Building - GL Classification (1009). The level of any member is the Description text
        ''' before its first " - ", not its position in the list.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1006")>
        <Description("CoverageDetail - Cost of Hire")>
        CoverageDetailCostOfHire = 1006
        <System.Runtime.Serialization.EnumMember(Value:="1007")>
        <Description("CoverageDetail - Per Unit")>
        CoverageDetailPerUnit = 1007
        <System.Runtime.Serialization.EnumMember(Value:="1008")>
        <Description("CoverageDetail - Per Day")>
        CoverageDetailPerDay = 1008
        ''' <summary>
        ''' There are three Building members in all: 1009, 1015 and 1018.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1009")>
        <Description("Building - GL Classification")>
        BuildingGLClassification = 1009
        <System.Runtime.Serialization.EnumMember(Value:="1010")>
        <Description("CoverageDetail - Number of Burials")>
        CoverageDetailNumberofBurials = 1010
        <System.Runtime.Serialization.EnumMember(Value:="1011")>
        <Description("CoverageDetail - Number of Bodies")>
        CoverageDetailNumberofBodies = 1011
        <System.Runtime.Serialization.EnumMember(Value:="1012")>
        <Description("CoverageDetail - Number of Pastoral Counselors")>
        CoverageDetailNumberofPastoralCounselors = 1012
        ''' <summary>
        ''' There are three Policy members in all: 1013, 1014 and 1016. A Policy value is therefore
        ''' found only in the upper block.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1013")>
        <Description("Policy - Scheduled Rating")>
        PolicyScheduledRating = 1013
        <System.Runtime.Serialization.EnumMember(Value:="1014")>
        <Description("Policy - Experience Modification")>
        PolicyExperienceModification = 1014
        <System.Runtime.Serialization.EnumMember(Value:="1015")>
        <Description("Building - Classification")>
        BuildingClassification = 1015
        ''' <summary>
        ''' Calculation Summary exists at each level, Policy 1016, Location 1017 and Building 1018.
        ''' Classification exists for Location 1005 and Building 1015, with Building GL
        ''' Classification separate at 1009. The level prefix in the name, not a shared number,
        ''' tells these apart.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1016")>
        <Description("Policy - Calculation Summary")>
        PolicyCalculationSummary = 1016
        <System.Runtime.Serialization.EnumMember(Value:="1017")>
        <Description("Location - Calculation Summary")>
        LocationCalculationSummary = 1017
        ''' <summary>
        ''' At 1018 this is the highest value. Any integer above it, or any value not listed, casts
        ''' to this type without a name, so Enum.GetName returns Nothing for it.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1018")>
        <Description("Building - Calculation Summary")>
        BuildingCalculationSummary = 1018
    End Enum

End Namespace
