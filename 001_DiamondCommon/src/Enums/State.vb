' Maps each region code to a fixed integer and to a numeric string that data-contract
' serialization writes and reads. BLANK and NA are set to -1 and 0. Every later member without an
' explicit value takes the previous member's value plus one, so the order of the list sets most of
' the numbers. Explicit values at CW_BN, CW_GA and Non_US restart the count and leave 108, 150 and
' 305 unused. Each EnumMember string is typed by hand and equals the member's number, so position,
' number and string must change together.
Imports System.Runtime.Serialization

Namespace Enums

''' <summary>
''' With DataContract on an enum, only members marked EnumMember are serialized, and the string
''' given there, not the member name, is what is written and read.
''' </summary>
<Serializable(), DataContractAttribute()> Public Enum State
    ''' <summary>
    ''' BLANK is below zero, so it differs from NA and from a State variable's default value, which
    ''' is 0 and therefore NA.
    ''' </summary>
    <EnumMember(Value:="-1")> BLANK = -1
    ''' <summary>
    ''' NA is set to 0, and the implicit numbering of every member down to CW_VG counts on from
    ''' here.
    ''' </summary>
    <EnumMember(Value:="0")> NA = 0
    ''' <summary>
    ''' AK has no initializer and takes 1, which is NA plus one, and this matches its string "1".
    ''' </summary>
    <EnumMember(Value:="1")> AK ' Alaska
    <EnumMember(Value:="2")> AL ' Alabama
    <EnumMember(Value:="3")> AR ' Arkansas
    <EnumMember(Value:="4")> AZ ' Arizona
    <EnumMember(Value:="5")> CA ' California
    <EnumMember(Value:="6")> CO ' Colorado
    <EnumMember(Value:="7")> CT ' Connecticut
    <EnumMember(Value:="8")> DC ' District of Columbia
    <EnumMember(Value:="9")> DE ' Delaware
    <EnumMember(Value:="10")> FL ' Florida
    <EnumMember(Value:="11")> GA ' Georgia
    <EnumMember(Value:="12")> HI ' Hawaii
    <EnumMember(Value:="13")> IA ' Iowa
    <EnumMember(Value:="14")> ID ' Idaho
    <EnumMember(Value:="15")> IL ' Illinois
    ''' <summary>
    ''' IN is a Visual Basic keyword, as are ME, OR, ON and AS further down, so it is bracketed
    ''' where it is declared; the brackets are not part of the name that ToString returns.
    ''' </summary>
    <EnumMember(Value:="16")> [IN] ' Indiana
    <EnumMember(Value:="17")> KS ' Kansas
    <EnumMember(Value:="18")> KY ' Kentucky
    <EnumMember(Value:="19")> LA ' Louisiana
    <EnumMember(Value:="20")> MA ' Massachusetts
    <EnumMember(Value:="21")> MD ' Maryland
    <EnumMember(Value:="22")> [ME] ' Maine
    <EnumMember(Value:="23")> MI ' Michigan
    <EnumMember(Value:="24")> MN ' Minnesota
    <EnumMember(Value:="25")> MO ' Missouri
    <EnumMember(Value:="26")> MS ' Mississippi
    <EnumMember(Value:="27")> MT ' Montana
    <EnumMember(Value:="28")> NC ' North Carolina
    <EnumMember(Value:="29")> ND ' North Dakota
    <EnumMember(Value:="30")> NE ' Nebraska
    <EnumMember(Value:="31")> NH ' New Hampshire
    <EnumMember(Value:="32")> NJ ' New Jersey
    <EnumMember(Value:="33")> NM ' New Mexico
    <EnumMember(Value:="34")> NV ' Nevada
    <EnumMember(Value:="35")> NY ' New York
    <EnumMember(Value:="36")> OH ' Ohio
    <EnumMember(Value:="37")> OK ' Oklahoma
    <EnumMember(Value:="38")> [OR] ' Oregon
    <EnumMember(Value:="39")> PA ' Pennsylvania
    <EnumMember(Value:="40")> RI ' Rhode Island
    <EnumMember(Value:="41")> SC ' South Carolina
    <EnumMember(Value:="42")> SD ' South Dakota
    <EnumMember(Value:="43")> TN ' Tennessee
    <EnumMember(Value:="44")> TX ' Texas
    <EnumMember(Value:="45")> UT ' Utah
    <EnumMember(Value:="46")> VA ' Virginia
    <EnumMember(Value:="47")> VT ' Vermont
    <EnumMember(Value:="48")> WA ' Washington
    <EnumMember(Value:="49")> WI ' Wisconsin
    <EnumMember(Value:="50")> WV ' West Virginia
    <EnumMember(Value:="51")> WY ' Wyoming
    <EnumMember(Value:="52")> AB ' Alberta
    <EnumMember(Value:="53")> BC ' British Columbia
    <EnumMember(Value:="54")> NB ' New Brunswick
    <EnumMember(Value:="55")> NL ' Newfoundland and Labrador
    <EnumMember(Value:="56")> NT ' Northwest Territories
    <EnumMember(Value:="57")> NS ' Nova Scotia
    <EnumMember(Value:="58")> [ON] ' Ontario
    <EnumMember(Value:="59")> PE ' Prince Edward Island
    <EnumMember(Value:="60")> QC ' Quebec
    <EnumMember(Value:="61")> SK ' Saskatchewan
    <EnumMember(Value:="62")> YT ' Yukon
    ''' <summary>
    ''' The CW_ prefix is what lets CW_CA, CW_CO or CW_IN exist beside CA, CO and IN above, because
    ''' one enum cannot declare the same name twice.
    ''' </summary>
    <EnumMember(Value:="63")> CW_US
    <EnumMember(Value:="64")> CW_CA
    <EnumMember(Value:="65")> CW_GB
    <EnumMember(Value:="66")> CW_AU
    ''' <summary>
    ''' MB is 67 because of where it sits in the list, after the CW_ entries, and not inside the run
    ''' of 52 to 62.
    ''' </summary>
    <EnumMember(Value:="67")> MB
    <EnumMember(Value:="68")> NN
    <EnumMember(Value:="69")> ACT
    <EnumMember(Value:="70")> NSW
    ''' <summary>
    ''' AU_NT carries the AU_ prefix because NT is already declared at 56; AU_WA at 76 avoids a
    ''' clash with WA in the same way.
    ''' </summary>
    <EnumMember(Value:="71")> AU_NT
    <EnumMember(Value:="72")> QLD
    <EnumMember(Value:="73")> SA
    <EnumMember(Value:="74")> TAS
    <EnumMember(Value:="75")> VIC
    <EnumMember(Value:="76")> AU_WA
    <EnumMember(Value:="77")> GB
    <EnumMember(Value:="78")> SL
    <EnumMember(Value:="79")> WL
    <EnumMember(Value:="80")> NI
    ''' <summary>
    ''' CW_AF starts a long run of implicit values; inserting or removing a member inside the run
    ''' shifts every later number up to the next explicit value, while the typed strings stay as
    ''' they are.
    ''' </summary>
    <EnumMember(Value:="81")> CW_AF
    <EnumMember(Value:="82")> CW_AL
    <EnumMember(Value:="83")> CW_DZ
    <EnumMember(Value:="84")> CW_AD
    <EnumMember(Value:="85")> CW_AO
    <EnumMember(Value:="86")> CW_AI
    <EnumMember(Value:="87")> CW_AG
    <EnumMember(Value:="88")> CW_AR
    <EnumMember(Value:="89")> CW_AM
    <EnumMember(Value:="90")> CW_AW
    <EnumMember(Value:="91")> CW_AT
    <EnumMember(Value:="92")> CW_AZ
    <EnumMember(Value:="93")> CW_BS
    <EnumMember(Value:="94")> CW_BH
    <EnumMember(Value:="95")> CW_BD
    <EnumMember(Value:="96")> CW_BB
    <EnumMember(Value:="97")> CW_BY
    <EnumMember(Value:="98")> CW_BE
    <EnumMember(Value:="99")> CW_BZ
    <EnumMember(Value:="100")> CW_BJ
    <EnumMember(Value:="101")> CW_BM
    <EnumMember(Value:="102")> CW_BT
    <EnumMember(Value:="103")> CW_BO
    <EnumMember(Value:="104")> CW_BA
    <EnumMember(Value:="105")> CW_BW
    <EnumMember(Value:="106")> CW_BR
    ''' <summary>
    ''' CW_VG is 107, the last implicit value before the jump, and no member has 108.
    ''' </summary>
    <EnumMember(Value:="107")> CW_VG
    ''' <summary>
    ''' The explicit 109 skips 108 and keeps CW_BN equal to its string "109"; without it CW_BN would
    ''' become 108, every member down to CW_PF would drop by one, and a stored integer 109 would
    ''' read back as CW_BG.
    ''' </summary>
    <EnumMember(Value:="109")> CW_BN = 109
    <EnumMember(Value:="110")> CW_BG
    <EnumMember(Value:="111")> CW_BF
    <EnumMember(Value:="112")> CW_BI
    <EnumMember(Value:="113")> CW_KH
    <EnumMember(Value:="114")> CW_CM
    <EnumMember(Value:="115")> CW_CV
    <EnumMember(Value:="116")> CW_KY
    <EnumMember(Value:="117")> CW_CF
    <EnumMember(Value:="118")> CW_TD
    <EnumMember(Value:="119")> CW_CL
    <EnumMember(Value:="120")> CW_CN
    <EnumMember(Value:="121")> CW_CO
    <EnumMember(Value:="122")> CW_KM
    <EnumMember(Value:="123")> CW_CD
    <EnumMember(Value:="124")> CW_CG
    <EnumMember(Value:="125")> CW_CK
    <EnumMember(Value:="126")> CW_CR
    <EnumMember(Value:="127")> CW_CI
    <EnumMember(Value:="128")> CW_HR
    <EnumMember(Value:="129")> CW_CU
    <EnumMember(Value:="130")> CW_CY
    <EnumMember(Value:="131")> CW_CZ
    <EnumMember(Value:="132")> CW_DK
    <EnumMember(Value:="133")> CW_DJ
    <EnumMember(Value:="134")> CW_DM
    <EnumMember(Value:="135")> CW_DO
    <EnumMember(Value:="136")> CW_TL
    <EnumMember(Value:="137")> CW_EC
    <EnumMember(Value:="138")> CW_EG
    <EnumMember(Value:="139")> CW_SV
    <EnumMember(Value:="140")> CW_GQ
    <EnumMember(Value:="141")> CW_ER
    <EnumMember(Value:="142")> CW_EE
    <EnumMember(Value:="143")> CW_ET
    <EnumMember(Value:="144")> CW_FK
    <EnumMember(Value:="145")> CW_FJ
    <EnumMember(Value:="146")> CW_FI
    <EnumMember(Value:="147")> CW_FR
    <EnumMember(Value:="148")> CW_GF
    ''' <summary>
    ''' CW_PF is 149, and no member has 150.
    ''' </summary>
    <EnumMember(Value:="149")> CW_PF
    ''' <summary>
    ''' Setting 151 restarts the count past the gap, so CW_GM is 152 and the implicit run continues
    ''' to CO_MX at 304.
    ''' </summary>
    <EnumMember(Value:="151")> CW_GA = 151
    <EnumMember(Value:="152")> CW_GM
    <EnumMember(Value:="153")> CW_GE
    <EnumMember(Value:="154")> CW_DE
    <EnumMember(Value:="155")> CW_GH
    <EnumMember(Value:="156")> CW_GI
    <EnumMember(Value:="157")> CW_GR
    <EnumMember(Value:="158")> CW_GL
    <EnumMember(Value:="159")> CW_GD
    <EnumMember(Value:="160")> CW_GP
    <EnumMember(Value:="161")> CW_GT
    <EnumMember(Value:="162")> CW_GN
    <EnumMember(Value:="163")> CW_GW
    <EnumMember(Value:="164")> CW_GY
    <EnumMember(Value:="165")> CW_HT
    <EnumMember(Value:="166")> CW_HN
    <EnumMember(Value:="167")> CW_HK
    <EnumMember(Value:="168")> CW_HU
    <EnumMember(Value:="169")> CW_IS
    <EnumMember(Value:="170")> CW_IN
    <EnumMember(Value:="171")> CW_ID
    <EnumMember(Value:="172")> CW_JM
    <EnumMember(Value:="173")> CW_JP
    <EnumMember(Value:="174")> CW_JO
    <EnumMember(Value:="175")> CW_KZ
    <EnumMember(Value:="176")> CW_KE
    <EnumMember(Value:="177")> CW_KI
    <EnumMember(Value:="178")> CW_KP
    <EnumMember(Value:="179")> CW_KR
    <EnumMember(Value:="180")> CW_KW
    <EnumMember(Value:="181")> CW_KG
    <EnumMember(Value:="182")> CW_LA
    <EnumMember(Value:="183")> CW_LV
    <EnumMember(Value:="184")> CW_LB
    <EnumMember(Value:="185")> CW_LS
    <EnumMember(Value:="186")> CW_LR
    <EnumMember(Value:="187")> CW_LY
    <EnumMember(Value:="188")> CW_LI
    <EnumMember(Value:="189")> CW_LT
    <EnumMember(Value:="190")> CW_LU
    <EnumMember(Value:="191")> CW_MO
    <EnumMember(Value:="192")> CW_MK
    <EnumMember(Value:="193")> CW_MG
    <EnumMember(Value:="194")> CW_MW
    <EnumMember(Value:="195")> CW_MY
    <EnumMember(Value:="196")> CW_MV
    <EnumMember(Value:="197")> CW_ML
    <EnumMember(Value:="198")> CW_MT
    <EnumMember(Value:="199")> CW_MH
    <EnumMember(Value:="200")> CW_MQ
    <EnumMember(Value:="201")> CW_MR
    <EnumMember(Value:="202")> CW_MU
    <EnumMember(Value:="203")> CW_MX
    <EnumMember(Value:="204")> CW_FM
    <EnumMember(Value:="205")> CW_MD
    <EnumMember(Value:="206")> CW_MC
    <EnumMember(Value:="207")> CW_MN
    <EnumMember(Value:="208")> CW_MS
    <EnumMember(Value:="209")> CW_MA
    <EnumMember(Value:="210")> CW_MZ
    <EnumMember(Value:="211")> CW_MM
    <EnumMember(Value:="212")> CW_NA
    <EnumMember(Value:="213")> CW_NR
    <EnumMember(Value:="214")> CW_NP
    <EnumMember(Value:="215")> CW_NL
    <EnumMember(Value:="216")> CW_AN
    <EnumMember(Value:="217")> CW_NC
    <EnumMember(Value:="218")> CW_NZ
    <EnumMember(Value:="219")> CW_NI
    <EnumMember(Value:="220")> CW_NE
    <EnumMember(Value:="221")> CW_NG
    <EnumMember(Value:="222")> CW_NO
    <EnumMember(Value:="223")> CW_OM
    <EnumMember(Value:="224")> CW_PK
    <EnumMember(Value:="225")> CW_PW
    <EnumMember(Value:="226")> CW_PA
    <EnumMember(Value:="227")> CW_PG
    <EnumMember(Value:="228")> CW_PY
    <EnumMember(Value:="229")> CW_PE
    <EnumMember(Value:="230")> CW_PH
    <EnumMember(Value:="231")> CW_PL
    <EnumMember(Value:="232")> CW_PT
    <EnumMember(Value:="233")> CW_QA
    <EnumMember(Value:="234")> CW_RO
    <EnumMember(Value:="235")> CW_RU
    <EnumMember(Value:="236")> CW_RW
    <EnumMember(Value:="237")> CW_KN
    <EnumMember(Value:="238")> CW_LC
    <EnumMember(Value:="239")> CW_VC
    <EnumMember(Value:="240")> CW_WS
    <EnumMember(Value:="241")> CW_SM
    <EnumMember(Value:="242")> CW_ST
    <EnumMember(Value:="243")> CW_SA
    <EnumMember(Value:="244")> CW_SN
    <EnumMember(Value:="245")> CW_CS
    <EnumMember(Value:="246")> CW_SC
    <EnumMember(Value:="247")> CW_SL
    <EnumMember(Value:="248")> CW_SG
    <EnumMember(Value:="249")> CW_SK
    <EnumMember(Value:="250")> CW_SI
    <EnumMember(Value:="251")> CW_SB
    <EnumMember(Value:="252")> CW_SO
    <EnumMember(Value:="253")> CW_ZA
    <EnumMember(Value:="254")> CW_ES
    <EnumMember(Value:="255")> CW_LK
    <EnumMember(Value:="256")> CW_SD
    <EnumMember(Value:="257")> CW_SR
    <EnumMember(Value:="258")> CW_SZ
    <EnumMember(Value:="259")> CW_SE
    <EnumMember(Value:="260")> CW_CH
    <EnumMember(Value:="261")> CW_SY
    <EnumMember(Value:="262")> CW_TW
    <EnumMember(Value:="263")> CW_TJ
    <EnumMember(Value:="264")> CW_TZ
    <EnumMember(Value:="265")> CW_TH
    <EnumMember(Value:="266")> CW_TG
    <EnumMember(Value:="267")> CW_TO
    <EnumMember(Value:="268")> CW_TT
    <EnumMember(Value:="269")> CW_TN
    <EnumMember(Value:="270")> CW_TR
    <EnumMember(Value:="271")> CW_TM
    <EnumMember(Value:="272")> CW_TC
    <EnumMember(Value:="273")> CW_TV
    <EnumMember(Value:="274")> CW_UG
    <EnumMember(Value:="275")> CW_UA
    <EnumMember(Value:="276")> CW_AE
    <EnumMember(Value:="277")> CW_UY
    <EnumMember(Value:="278")> CW_UZ
    <EnumMember(Value:="279")> CW_VU
    <EnumMember(Value:="280")> CW_VE
    <EnumMember(Value:="281")> CW_VN
    <EnumMember(Value:="282")> CW_YE
    <EnumMember(Value:="283")> CW_ZM
    <EnumMember(Value:="284")> CW_ZW
    ''' <summary>
    ''' PR breaks into the CW_ run at 285 with no explicit value, so counting continues and CW_IR is
    ''' 286.
    ''' </summary>
    <EnumMember(Value:="285")> PR
    <EnumMember(Value:="286")> CW_IR
    <EnumMember(Value:="287")> CW_IQ
    <EnumMember(Value:="288")> CW_IE
    <EnumMember(Value:="289")> CW_IL
    <EnumMember(Value:="290")> CW_IT
    ''' <summary>
    ''' AS is a keyword, so it is bracketed; it opens a run of short names from 291 to 300.
    ''' </summary>
    <EnumMember(Value:="291")> [AS]
    <EnumMember(Value:="292")> FM
    <EnumMember(Value:="293")> GU
    <EnumMember(Value:="294")> MH
    <EnumMember(Value:="295")> MP
    <EnumMember(Value:="296")> PW
    <EnumMember(Value:="297")> VI
    <EnumMember(Value:="298")> AE
    <EnumMember(Value:="299")> AP
    <EnumMember(Value:="300")> AA
    <EnumMember(Value:="301")> CW_OT
    ''' <summary>
    ''' CO_MX could not reuse the name CO, which is already the member at 6.
    ''' </summary>
    <EnumMember(Value:="302")> SR_MX
    <EnumMember(Value:="303")> CH_MX
    <EnumMember(Value:="304")> CO_MX
    ''' <summary>
    ''' Setting 306 skips 305, so a serialized "305" has no member to map to; NA_Other, BC_MX, SO_MX
    ''' and NA_MX then follow at 307 to 310.
    ''' </summary>
    <EnumMember(Value:="306")> Non_US = 306
    <EnumMember(Value:="307")> NA_Other
    <EnumMember(Value:="308")> BC_MX
    <EnumMember(Value:="309")> SO_MX
    ''' <summary>
    ''' NA_MX is the highest value, 310; a member added after it without an initializer gets 311 and
    ''' needs EnumMember(Value:="311") to match.
    ''' </summary>
    <EnumMember(Value:="310")> NA_MX
End Enum
End Namespace
