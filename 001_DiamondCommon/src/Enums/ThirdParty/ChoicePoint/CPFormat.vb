' Record and section format codes for a reporting vendor's requests and replies, declared
' alphabetically rather than by number; the values are sparse but unique, and EnumMember writes
' each one as its number in text.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.ThirdParty.ChoicePoint
<DataContract(Name:="CPFormat")>
<XmlType([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint")>  _
<XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint")>  _
<SoapType([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint")>  _
<Serializable()>  _
Public Enum CPFormat
    <EnumMember(Value:="85")> DLN = 85
    <EnumMember(Value:="84")> GroupAddress = 84
    <EnumMember(Value:="87")> GroupPolInfo = 87
    <EnumMember(Value:="93")> IndAddress = 93
    <EnumMember(Value:="88")> Inquiry = 88
    <EnumMember(Value:="89")> InquirySupplement = 89
    <EnumMember(Value:="142")> LocationInfo = 142
    <EnumMember(Value:="143")> MailingInfo = 143
    <EnumMember(Value:="144")> MortgageInfo = 144
    ''' <summary>
    ''' By value the order is header 2, detail 3, trailer 4, though detail is declared first; value
    ''' order and declaration order differ throughout.
    ''' </summary>
    <EnumMember(Value:="3")> MVRDetail = 3
    <EnumMember(Value:="2")> MVRHeader = 2
    <EnumMember(Value:="4")> MVRTrailer = 4
    <EnumMember(Value:="116")> NCFAddressLocation = 116
    <EnumMember(Value:="117")> NCFPersonalID = 117
    <EnumMember(Value:="86")> PersonalID = 86
    <EnumMember(Value:="140")> PersonalPropCLUEClaim = 140
    <EnumMember(Value:="136")> PesonalAutoCLUEClaim = 136
    <EnumMember(Value:="141")> PolicyInfo = 141
    <EnumMember(Value:="94")> PriorAddress = 94
    <EnumMember(Value:="95")> PriorDLN = 95
    <EnumMember(Value:="90")> Requestor = 90
    ''' <summary>
    ''' The three-letter members take the contiguous block 145 to 151, mixed alphabetically among
    ''' the other names.
    ''' </summary>
    <EnumMember(Value:="147")> SAC = 147
    <EnumMember(Value:="151")> SAR = 151
    <EnumMember(Value:="148")> SAT = 148
    ''' <summary>
    ''' Send, at 19, is the only value between the MVR block and 84.
    ''' </summary>
    <EnumMember(Value:="19")> Send = 19
    <EnumMember(Value:="145")> SIC = 145
    <EnumMember(Value:="146")> SIT = 146
    <EnumMember(Value:="149")> STC = 149
    <EnumMember(Value:="150")> STT = 150
    <EnumMember(Value:="91")> SubQuoteback = 91
    <EnumMember(Value:="92")> VehicleID = 92
    <EnumMember(Value:="96")> VehQuoteBack = 96
    ''' <summary>
    ''' The VIN members run from 137 to 139 but are declared in reverse order.
    ''' </summary>
    <EnumMember(Value:="139")> VINIndividualAddr = 139
    <EnumMember(Value:="138")> VINPersonalInfo = 138
    <EnumMember(Value:="137")> VINVehicleInfo = 137
End Enum
End Namespace
