' Enumerations for attachments: the kind of record an attachment belongs to, its document
' category, a screen mode, a level scope for listing, and where an attachment came from. Every
' type carries the same XML and SOAP namespace attributes plus a data contract name, so it
' serializes the same way under XmlSerializer, SOAP formatting and DataContractSerializer. Each
' member's number matches its EnumMember string.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Attachments

''' <summary>
''' Values are sparse, with 4 through 8 and 15 through 51 unused, so code must not treat this type
''' as a contiguous range.
''' </summary>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <SoapType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <Serializable()>
<DataContract(Name:="AttachmentType")>
Public Enum AttachmentType
    ''' <summary>
    ''' Each Description gives the display label without the _Attachment suffix, so Claim_Attachment
    ''' shows as Claim.
    ''' </summary>
    <EnumMember(Value:="1")> <Description("Client")> Client_Attachment = 1
    <EnumMember(Value:="2")> <Description("Policy")> Policy_Attachment = 2
    <EnumMember(Value:="3")> <Description("Claim")> Claim_Attachment = 3
    <EnumMember(Value:="9")> <Description("Claimant")> Claimant_Attachment = 9
    ''' <summary>
    ''' Browsable(False) hides members 10 through 14 and 52 from designers and property grids that
    ''' honor the attribute; the other five stay visible.
    ''' </summary>
    <EnumMember(Value:="10")> <Description("User")> <Browsable(False)> User_Attachment = 10
    <EnumMember(Value:="11")> <Description("Agency")> <Browsable(False)> Agency_Attachment = 11
    <EnumMember(Value:="12")> <Description("Claim Vehicle")> <Browsable(False)> Claim_Vehicle_Attachment = 12
    <EnumMember(Value:="13")> <Description("Claim Feature")> <Browsable(False)> Claim_Feature_Attachment = 13
    <EnumMember(Value:="14")> <Description("Claim Aircraft")> <Browsable(False)> Claim_Aircraft_Attachment = 14
    <EnumMember(Value:="52")> <Description("Claim Form")> <Browsable(False)> ClaimForm = 52
    <EnumMember(Value:="53")> <Description("Schedule Import")> ScheduleImport = 53
End Enum

''' <summary>
''' Members take implicit values 0 to 9 in declaration order, matching their EnumMember strings,
''' with NA as the zero default.
''' </summary>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <SoapType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <Serializable()>
<DataContract(Name:="AttachmentTypeCategory")>
Public Enum AttachmentTypeCategory
    <EnumMember(Value:="0")> NA
    <EnumMember(Value:="1")> Police_Report
    <EnumMember(Value:="2")> Appraisal_Documentation
    <EnumMember(Value:="3")> Medical_Bill_Documentation
    <EnumMember(Value:="4")> Weather_Report
    <EnumMember(Value:="5")> Declarations_Page
    <EnumMember(Value:="6")> Vehicle_Valuation
    <EnumMember(Value:="7")> Inspection_Report
    <EnumMember(Value:="8")> ISO_Match
    ''' <summary>
    ''' Only this member carries a Description.
    ''' </summary>
    <EnumMember(Value:="9")> <Description("Manual Custom Document")> ManualCustomDocument
End Enum

''' <summary>
''' Declared out of numeric order; List is 0, so an unset DisplayMode reads as List.
''' </summary>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <SoapType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <Serializable()>
<DataContract(Name:="DisplayMode")>
Public Enum DisplayMode
    <EnumMember(Value:="1")> Add = 1
    <EnumMember(Value:="2")> Edit = 2
    <EnumMember(Value:="0")> List = 0
End Enum

''' <summary>
''' Unassigned is -1, so an unset field holds 0, which is This_Level_Only rather than Unassigned.
''' </summary>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <SoapType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <Serializable()>
<DataContract(Name:="LevelDisplay")>
Public Enum LevelDisplay
    <EnumMember(Value:="-1")> Unassigned = -1
    <EnumMember(Value:="3")> All_Levels = 3
    <EnumMember(Value:="1")> This_Level_Down = 1
    <EnumMember(Value:="0")> This_Level_Only = 0
    <EnumMember(Value:="2")> This_Level_Up = 2
    <EnumMember(Value:="5")> This_Level_For_Client = 5
    <EnumMember(Value:="4")> User = 4
End Enum

''' <summary>
''' No member has 0, so an unset field of this type names no origination.
''' </summary>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <SoapType(Namespace:="http://www.ralrolor.com/common/enums/attachments")> <Serializable()>
<DataContract(Name:="OriginationTypeId")> Public Enum OriginationTypeId
    ' Values must match terms in originationtype table

    <EnumMember(Value:="1")> Agency = 1
    <EnumMember(Value:="2")> Consumer = 2
    <EnumMember(Value:="3")> Employee = 3
    <EnumMember(Value:="4")> FileManager = 4
    <EnumMember(Value:="5")> System = 5
    <EnumMember(Value:="6")> Email = 6
End Enum

End Namespace
