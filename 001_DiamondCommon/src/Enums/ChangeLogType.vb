Imports System.ComponentModel
'Changes to Enumerator ChangeLogType:
'Do NOT change the order of the enumerator values. Simply add new options to the end of the list, skipping at least 10.
'This is because the SQlDBAccess uses this same Enumerator with the Change Log LABEL table, separately
'ChangeLogType is the same as label_code in the Change_Log_Label_tbl, and ChangeLogTypeCategory is the same as label_type

Namespace Enums
''' <summary>
''' Each number is stored as a label code, so members must never be renumbered or reused, and each
''' EnumMember string must equal its number.
''' </summary>
<Serializable(), System.Runtime.Serialization.DataContractAttribute(Name:="ChangeLogType")>
Public Enum ChangeLogType
    ''' <summary>
    ''' Negative so an unset type never collides with NA or a real label code.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="-1")> Unassigned = -1 '- old id 0

    'DO NOT REMOVE 0, used for when the Client has no pending or approved SubmissionId
    'DO NOT REMOVE 0, used for some Web methods
    <Description("N/A"), System.Runtime.Serialization.EnumMember(Value:="0")> NA = 0 'old id 28

    'These are from the SQL Database Change_Log_Label_tbl.label_description field. Please keep them in the same order as the table
    <Description("Granted Authority To User Type"), System.Runtime.Serialization.EnumMember(Value:="1")> GrantedAuthorityToUserType = 1 'old id 1
    <Description("Revoked Authority From User Type"), System.Runtime.Serialization.EnumMember(Value:="2")> RevokedAuthorityFromUserType = 2 'old id 2
    <Description("Updated Authority Amount For User Type"), System.Runtime.Serialization.EnumMember(Value:="3")> UpdatedAuthorityAmountForUserType = 3 'a.k.a. UpdatedAuthorityLimitsForUserType 'old id 3
    <Description("Granted Authority To User"), System.Runtime.Serialization.EnumMember(Value:="4")> GrantedAuthorityToUser = 4 'old id 4
    <Description("Revoked Authority From User"), System.Runtime.Serialization.EnumMember(Value:="5")> RevokedAuthorityFromUser = 5 'old id 5
    <Description("Updated Authority Amount For User"), System.Runtime.Serialization.EnumMember(Value:="6")> UpdatedAuthorityAmountForUser = 6 'a.k.a. UpdatedAuthorityLimitsForUser 'old id 6

    <Description("User Added"), System.Runtime.Serialization.EnumMember(Value:="7")> UserAdded = 7 'old id 12
    <Description("User Updated"), System.Runtime.Serialization.EnumMember(Value:="8")> UserUpdated = 8 'old id 13

    <Description("System Setting Updated"), System.Runtime.Serialization.EnumMember(Value:="9")> SystemSettingUpdated = 9 'old id 15
    <Description("System Date Updated"), System.Runtime.Serialization.EnumMember(Value:="10")> SystemDateUpdated = 10 'old id 16
    <Description("Purge One Time Credit Card Information"), System.Runtime.Serialization.EnumMember(Value:="11")> PurgeOneTimeCreditCardInformation = 11 'a.k.a. UpdatedAccountingOnAccount, 'old id 17
    <Description("Updated Agency Document Library Content"), System.Runtime.Serialization.EnumMember(Value:="12")> UpdatedAgencyDocumentLibraryContent = 12 'This is a "Group" change done from the USF 'old id 27
    <Description("Client Changes"), System.Runtime.Serialization.EnumMember(Value:="13")> ClientChanges = 13 'old id 100

    ''' <summary>
    ''' No member has value 14, so the sequence jumps from 13 to 15; an incoming 14 has no
    ''' EnumMember and fails to deserialize.
    ''' </summary>
    <Description("Agency Added"), System.Runtime.Serialization.EnumMember(Value:="15")> AgencyAdded = 15 'old id 22
    <Description("Agency Deleted"), System.Runtime.Serialization.EnumMember(Value:="16")> AgencyDeleted = 16 'old id 23
    <Description("Agency Updated"), System.Runtime.Serialization.EnumMember(Value:="17")> AgencyUpdated = 17 'old id 24

    <Description("Agency Group Added"), System.Runtime.Serialization.EnumMember(Value:="18")> AgencyGroupAdded = 18 'AgencyAccessGroupAdded 'old id 18
    <Description("Agency Group Deleted"), System.Runtime.Serialization.EnumMember(Value:="19")> AgencyGroupDeleted = 19  's/b AgencyAccessGroupDeleted 'old id 19
    <Description("Agency Group Updated"), System.Runtime.Serialization.EnumMember(Value:="20")> AgencyGroupUpdated = 20  's/b AgencyAccessGroupUpdated 'old id 20

    ''' <summary>
    ''' Order follows the table, not the trailing old id comments; server codes sit after agency
    ''' groups although their old ids are lower.
    ''' </summary>
    <Description("Registered Server"), System.Runtime.Serialization.EnumMember(Value:="21")> RegisteredServer = 21 'a.k.a. Server Registration 'old id 7
    <Description("Unregistered Server"), System.Runtime.Serialization.EnumMember(Value:="22")> UnregisteredServer = 22 'old id 8
    <Description("Authorized Server"), System.Runtime.Serialization.EnumMember(Value:="23")> AuthorizedServer = 23 'old id 9
    <Description("Unauthorized Server"), System.Runtime.Serialization.EnumMember(Value:="24")> UnauthorizedServer = 24 'old id 10
    <Description("Cache Monitor"), System.Runtime.Serialization.EnumMember(Value:="25")> CacheMonitor = 25 'old id 11

    <Description("User Deleted"), System.Runtime.Serialization.EnumMember(Value:="26")> UserDeleted = 26 'old id 36
    <Description("Policy Locked"), System.Runtime.Serialization.EnumMember(Value:="27")> PolicyLocked = 27 'old id 37
    <Description("Policy Unlocked"), System.Runtime.Serialization.EnumMember(Value:="28")> PolicyUnlocked = 28 'old id 38
    <Description("Policy Lock Reason Changed"), System.Runtime.Serialization.EnumMember(Value:="29")> PolicyLockReasonChanged = 29 'old id 106

    ''' <summary>
    ''' Value 30 is unused as well; new types belong after the last member, not in these gaps.
    ''' </summary>
    <Description("Delay Print Changed"), System.Runtime.Serialization.EnumMember(Value:="31")> DelayPrintChanged = 31 'old id 39
    <Description("Password Policy"), System.Runtime.Serialization.EnumMember(Value:="32")> PasswordPolicy = 32 'Password Policy Changed 'old id 40
    <Description("Report Updated"), System.Runtime.Serialization.EnumMember(Value:="33")> ReportUpdated = 33 'old id 41

    <Description("Granted Security Group To User"), System.Runtime.Serialization.EnumMember(Value:="34")> GrantedSecurityGroupToUser = 34 'old id 42 'Authority78
    <Description("Revoked Security Group From User"), System.Runtime.Serialization.EnumMember(Value:="35")> RevokedSecurityGroupFromUser = 35 'old id 43 'Authority79
    <Description("Updated Authority Template"), System.Runtime.Serialization.EnumMember(Value:="36")> UpdatedAuthorityTemplate = 36 'Authority75 'old id 44
    <Description("Updated Security Group"), System.Runtime.Serialization.EnumMember(Value:="37")> UpdatedSecurityGroup = 37 'Authority76 'old id 45

    <Description("Update Environment"), System.Runtime.Serialization.EnumMember(Value:="38")> UpdateEnvironment = 38 'old id 46 See Web.config appSettings setting "C2008.EnvironmentSettings" which is set in Web.config file by ConfigChanger.exe
    <Description("Updated Interface Settings"), System.Runtime.Serialization.EnumMember(Value:="39")> UpdatedInterfaceSettings = 39 'old id 101
    ''' <summary>
    ''' Last code in use; a new type goes below it with a higher number, leaving the gap the header
    ''' requires.
    ''' </summary>
    <Description("EFT Routing Number Changes"), System.Runtime.Serialization.EnumMember(Value:="40")> EFTRoutingNumberChanges = 40 'old id 102

End Enum
End Namespace

' CategoryNames:
'Membership
'Agency
'Custom Authorities
'User Authority
'Version
'User Accounts
'Authority Template
'System Date
'Agency Access
'Agency POA
'OAC Update
'Produce Agents
'Custom Forms
'Client Page
'RB Update
'Company Validation
'Commission Report
'Agency Reports
'Exception Report
'Commission Rates
'GL Exclusion Codes
'Print
'Email
'Server
'Payment Plans
'Group Settings
'Policy
'Document Library
'UserLicenses
'Interface Control
'Audit
'Account Limit


Namespace Enums
''' <summary>
''' Numbers match label_type in the label table, so they must stay fixed; this contract sets a
''' namespace, not a name.
''' </summary>
<Serializable(), System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Enum ChangeLogTypeCategory 'The old Enum was named ChangeLogType
    ''' <summary>
    ''' Implicitly 0, so an unset category reads as Miscellaneous.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="0")> Miscellaneous
    <System.Runtime.Serialization.EnumMember(Value:="1")> Authority
    <System.Runtime.Serialization.EnumMember(Value:="2")> Agency
    ''' <summary>
    ''' Miscellaneous, Authority, Agency and User carry no Description; the rest do, and this one's
    ''' text differs from its member name.
    ''' </summary>
    <Description("Agency Group"), System.Runtime.Serialization.EnumMember(Value:="3")> AgencyGroup 'a.k.a. Agency Access
    <System.Runtime.Serialization.EnumMember(Value:="4")> User
    <Description("Server Registration"), System.Runtime.Serialization.EnumMember(Value:="5")> ServerRegistration
    <Description("Policy"), System.Runtime.Serialization.EnumMember(Value:="6")> Policy
    <Description("Reports"), System.Runtime.Serialization.EnumMember(Value:="7")> Reports
    <Description("Interface Configuration"), System.Runtime.Serialization.EnumMember(Value:="8")> InterfaceConfiguration
End Enum

''' <summary>
''' Plain values, not flags: 3 means UserLoginName, not AgencyCode plus AgencyId, so a request can
''' carry only one search option.
''' </summary>
<Serializable(), System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Enum ChangeLogTypeCategorySearchOptionType 'May not work as an Enum if multiple types of search options can be passed in
    ''' <summary>
    ''' Zero is the default, so a request that never sets an option arrives as NA.
    ''' </summary>
    <Description("N/A"), System.Runtime.Serialization.EnumMember(Value:="0")> NA 'So we can tell if no SearchValue was passed in
    <Description("Agency Code"), System.Runtime.Serialization.EnumMember(Value:="1")> AgencyCode
    <Description("Agency Id"), System.Runtime.Serialization.EnumMember(Value:="2")> AgencyId
    <Description("User Login Name"), System.Runtime.Serialization.EnumMember(Value:="3")> UserLoginName
    <Description("User Id"), System.Runtime.Serialization.EnumMember(Value:="4")> UserId
    <Description("Policy Id"), System.Runtime.Serialization.EnumMember(Value:="5")> PolicyId
End Enum
End Namespace
