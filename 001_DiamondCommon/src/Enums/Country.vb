' Defines the fixed integer codes for countries exchanged through data contract serialization and
' the runtime serializers. Each member's EnumMember Value is its own number written as a decimal
' string, so the serialized form is the number rather than the name: Canada is written as "2", and
' reading "2" yields Canada. Two markers lead the list. BLANK is -1, and Default is 0, which is
' also what any unassigned Country field holds. After four leading countries the members run
' alphabetically, values 32 and 74 are left unused, and a short block is appended out of order
' before Other.
Imports System.Runtime.Serialization

Namespace Enums
''' <summary>
''' DataContract names the contract Country, and with it data contract serialization writes only
''' members marked EnumMember, using their Value strings, so renaming a member leaves the wire form
''' alone while changing a number or Value string does not.
''' </summary>
<Serializable> _
<DataContract(Name:="Country")> _
Public Enum Country
    ''' <summary>
    ''' BLANK sits below every real country value (1 to 214), so a plain comparison can tell it
    ''' apart, and it serializes as the string "-1".
    ''' </summary>
    <EnumMember(Value:="-1")> _
    BLANK = -1      'This is a special value used so we can identify undefined enum in a State

    ''' <summary>
    ''' Default is what a new Country field or array element holds before assignment, since an enum
    ''' starts at zero, and the brackets are needed because Default is a Visual Basic keyword.
    ''' </summary>
    <EnumMember(Value:="0")> _
    [Default] = 0

    ''' <summary>
    ''' UnitedStates through Australia take 1 to 4 ahead of the alphabetical run, so sorting by
    ''' value does not give name order; Australia (4) sorts before Afghanistan (5).
    ''' </summary>
    <EnumMember(Value:="1")> _
    UnitedStates = 1

    <EnumMember(Value:="2")> _
    Canada = 2

    <EnumMember(Value:="3")> _
    UnitedKingdom = 3

    <EnumMember(Value:="4")> _
    Australia = 4

    ''' <summary>
    ''' From here the members follow name order with consecutive values. A country inserted in its
    ''' alphabetical place would force every later member to be renumbered, changing what already
    ''' stored or exchanged numbers mean.
    ''' </summary>
    <EnumMember(Value:="5")> _
    Afghanistan = 5

    <EnumMember(Value:="6")> _
    Albania = 6

    <EnumMember(Value:="7")> _
    Algeria = 7

    <EnumMember(Value:="8")> _
    Andorra = 8

    <EnumMember(Value:="9")> _
    Angola = 9

    <EnumMember(Value:="10")> _
    Anguilla = 10

    <EnumMember(Value:="11")> _
    AntiguaBarbuda = 11

    <EnumMember(Value:="12")> _
    Argentina = 12

    <EnumMember(Value:="13")> _
    Armenia = 13

    <EnumMember(Value:="14")> _
    Aruba = 14

    <EnumMember(Value:="15")> _
    Austria = 15

    <EnumMember(Value:="16")> _
    Azerbaijan = 16

    <EnumMember(Value:="17")> _
    Bahamas = 17

    <EnumMember(Value:="18")> _
    Bahrain = 18

    <EnumMember(Value:="19")> _
    Bangladesh = 19

    <EnumMember(Value:="20")> _
    Barbados = 20

    <EnumMember(Value:="21")> _
    Belarus = 21

    <EnumMember(Value:="22")> _
    Belgium = 22

    <EnumMember(Value:="23")> _
    Belize = 23

    <EnumMember(Value:="24")> _
    Benin = 24

    <EnumMember(Value:="25")> _
    Bermuda = 25

    <EnumMember(Value:="26")> _
    Bhutan = 26

    <EnumMember(Value:="27")> _
    Bolivia = 27

    <EnumMember(Value:="28")> _
    BosniaHerzegovina = 28

    <EnumMember(Value:="29")> _
    Botswana = 29

    <EnumMember(Value:="30")> _
    Brazil = 30

    ''' <summary>
    ''' The next member is 33, so an incoming 32 converts to an unnamed Country: Enum.IsDefined
    ''' returns False for it, and ToString gives "32" rather than a name.
    ''' </summary>
    <EnumMember(Value:="31")> _
    BritishVirginIslands = 31

    'There is no 32

    <EnumMember(Value:="33")> _
    Brunei = 33

    <EnumMember(Value:="34")> _
    Bulgaria = 34

    <EnumMember(Value:="35")> _
    BurkinaFaso = 35

    <EnumMember(Value:="36")> _
    Burundi = 36

    <EnumMember(Value:="37")> _
    Cambodia = 37

    <EnumMember(Value:="38")> _
    Cameroon = 38

    <EnumMember(Value:="39")> _
    CapeVerde = 39

    <EnumMember(Value:="40")> _
    CaymanIslands = 40

    <EnumMember(Value:="41")> _
    CentralAfricanRepublic = 41

    <EnumMember(Value:="42")> _
    Chad = 42

    <EnumMember(Value:="43")> _
    Chile = 43

    <EnumMember(Value:="44")> _
    China = 44

    <EnumMember(Value:="45")> _
    Colombia = 45

    <EnumMember(Value:="46")> _
    Comoros = 46

    ''' <summary>
    ''' DemocraticRepublicOfTheCongo takes 47 and Congo takes 48, so a match on names containing
    ''' Congo finds both, and only the value tells them apart.
    ''' </summary>
    <EnumMember(Value:="47")> _
    DemocraticRepublicOfTheCongo = 47

    <EnumMember(Value:="48")> _
    Congo = 48

    <EnumMember(Value:="49")> _
    CookIslands = 49

    <EnumMember(Value:="50")> _
    CostaRica = 50

    <EnumMember(Value:="51")> _
    CotedIvoire = 51

    <EnumMember(Value:="52")> _
    Croatia = 52

    <EnumMember(Value:="53")> _
    Cuba = 53

    <EnumMember(Value:="54")> _
    Cyprus = 54

    <EnumMember(Value:="55")> _
    CzechRepublic = 55

    <EnumMember(Value:="56")> _
    Denmark = 56

    <EnumMember(Value:="57")> _
    Djibouti = 57

    <EnumMember(Value:="58")> _
    Dominica = 58

    <EnumMember(Value:="59")> _
    DominicanRepublic = 59

    <EnumMember(Value:="60")> _
    EastTimor = 60

    <EnumMember(Value:="61")> _
    Ecuador = 61

    <EnumMember(Value:="62")> _
    Egypt = 62

    <EnumMember(Value:="63")> _
    ElSalvador = 63

    <EnumMember(Value:="64")> _
    EquatorialGuinea = 64

    <EnumMember(Value:="65")> _
    Eritrea = 65

    <EnumMember(Value:="66")> _
    Estonia = 66

    <EnumMember(Value:="67")> _
    Ethiopia = 67

    <EnumMember(Value:="68")> _
    FalklandIslands = 68

    <EnumMember(Value:="69")> _
    Fiji = 69

    <EnumMember(Value:="70")> _
    Finland = 70

    <EnumMember(Value:="71")> _
    France = 71

    <EnumMember(Value:="72")> _
    FrenchGuiana = 72

    ''' <summary>
    ''' Value 74 has no member, the second gap after 32, so code that writes 74 gets an unnamed
    ''' value just as with 32.
    ''' </summary>
    <EnumMember(Value:="73")> _
    FrenchPolynesia = 73

    'There is no 74

    <EnumMember(Value:="75")> _
    Gabon = 75

    <EnumMember(Value:="76")> _
    Gambia = 76

    <EnumMember(Value:="77")> _
    Georgia = 77

    <EnumMember(Value:="78")> _
    Germany = 78

    <EnumMember(Value:="79")> _
    Ghana = 79

    <EnumMember(Value:="80")> _
    Gibraltar = 80

    <EnumMember(Value:="81")> _
    Greece = 81

    <EnumMember(Value:="82")> _
    Greenland = 82

    <EnumMember(Value:="83")> _
    Grenada = 83

    <EnumMember(Value:="84")> _
    Guadeloupe = 84

    <EnumMember(Value:="85")> _
    Guatemala = 85

    <EnumMember(Value:="86")> _
    Guinea = 86

    <EnumMember(Value:="87")> _
    GuineaBissau = 87

    <EnumMember(Value:="88")> _
    Guyana = 88

    <EnumMember(Value:="89")> _
    Haiti = 89

    <EnumMember(Value:="90")> _
    Honduras = 90

    <EnumMember(Value:="91")> _
    HongKong = 91

    <EnumMember(Value:="92")> _
    Hungary = 92

    <EnumMember(Value:="93")> _
    Iceland = 93

    <EnumMember(Value:="94")> _
    India = 94

    <EnumMember(Value:="95")> _
    Indonesia = 95

    <EnumMember(Value:="96")> _
    Jamaica = 96

    <EnumMember(Value:="97")> _
    Japan = 97

    <EnumMember(Value:="98")> _
    Jordan = 98

    <EnumMember(Value:="99")> _
    Kazakhstan = 99

    <EnumMember(Value:="100")> _
    Kenya = 100

    <EnumMember(Value:="101")> _
    Kiribati = 101

    ''' <summary>
    ''' The two Korea members use full names at 102 and 103, so neither is found under a short name
    ''' such as Korea when a name is parsed.
    ''' </summary>
    <EnumMember(Value:="102")> _
    DemocraticPeoplesRepublicOfKorea = 102

    <EnumMember(Value:="103")> _
    RepublicOfKorea = 103

    <EnumMember(Value:="104")> _
    Kuwait = 104

    <EnumMember(Value:="105")> _
    Kyrgyzstan = 105

    <EnumMember(Value:="106")> _
    LaoPeoplesDemocraticRepublic = 106

    <EnumMember(Value:="107")> _
    Latvia = 107

    <EnumMember(Value:="108")> _
    Lebanon = 108

    <EnumMember(Value:="109")> _
    Lesotho = 109

    <EnumMember(Value:="110")> _
    Liberia = 110

    <EnumMember(Value:="111")> _
    LibyanArabJamahiriya = 111

    <EnumMember(Value:="112")> _
    Liechtenstein = 112

    <EnumMember(Value:="113")> _
    Lithuania = 113

    <EnumMember(Value:="114")> _
    Luxembourg = 114

    <EnumMember(Value:="115")> _
    Macau = 115

    <EnumMember(Value:="116")> _
    Macedonia = 116

    <EnumMember(Value:="117")> _
    Madagascar = 117

    <EnumMember(Value:="118")> _
    Malawi = 118

    <EnumMember(Value:="119")> _
    Malaysia = 119

    <EnumMember(Value:="120")> _
    Maldives = 120

    <EnumMember(Value:="121")> _
    Mali = 121

    <EnumMember(Value:="122")> _
    Malta = 122

    <EnumMember(Value:="123")> _
    MarshallIslands = 123

    <EnumMember(Value:="124")> _
    Martinique = 124

    <EnumMember(Value:="125")> _
    Mauritania = 125

    <EnumMember(Value:="126")> _
    Mauritius = 126

    <EnumMember(Value:="127")> _
    Mexico = 127

    <EnumMember(Value:="128")> _
    Micronesia = 128

    <EnumMember(Value:="129")> _
    Moldova = 129

    <EnumMember(Value:="130")> _
    Monaco = 130

    <EnumMember(Value:="131")> _
    Mongolia = 131

    <EnumMember(Value:="132")> _
    Montserrat = 132

    <EnumMember(Value:="133")> _
    Morocco = 133

    <EnumMember(Value:="134")> _
    Mozambique = 134

    <EnumMember(Value:="135")> _
    Myanmar = 135

    <EnumMember(Value:="136")> _
    Namibia = 136

    <EnumMember(Value:="137")> _
    Nauru = 137

    <EnumMember(Value:="138")> _
    Nepal = 138

    <EnumMember(Value:="139")> _
    Netherlands = 139

    <EnumMember(Value:="140")> _
    NetherlandsAntilles = 140

    <EnumMember(Value:="141")> _
    NewCaledonia = 141

    <EnumMember(Value:="142")> _
    NewZealand = 142

    <EnumMember(Value:="143")> _
    Nicaragua = 143

    <EnumMember(Value:="144")> _
    Niger = 144

    <EnumMember(Value:="145")> _
    Nigeria = 145

    <EnumMember(Value:="146")> _
    Norway = 146

    <EnumMember(Value:="147")> _
    Oman = 147

    <EnumMember(Value:="148")> _
    Pakistan = 148

    <EnumMember(Value:="149")> _
    Palau = 149

    <EnumMember(Value:="150")> _
    Panama = 150

    <EnumMember(Value:="151")> _
    PapuaNewGuinea = 151

    <EnumMember(Value:="152")> _
    Paraguay = 152

    <EnumMember(Value:="153")> _
    Peru = 153

    <EnumMember(Value:="154")> _
    Philippines = 154

    <EnumMember(Value:="155")> _
    Poland = 155

    <EnumMember(Value:="156")> _
    Portugal = 156

    <EnumMember(Value:="157")> _
    Qatar = 157

    <EnumMember(Value:="158")> _
    Romania = 158

    <EnumMember(Value:="159")> _
    Russia = 159

    <EnumMember(Value:="160")> _
    Rwanda = 160

    <EnumMember(Value:="161")> _
    SaintKittsAndNevis = 161

    <EnumMember(Value:="162")> _
    SaintLucia = 162

    <EnumMember(Value:="163")> _
    SaintVincentAndTheGrenadines = 163

    <EnumMember(Value:="164")> _
    Samoa = 164

    <EnumMember(Value:="165")> _
    SanMarino = 165

    <EnumMember(Value:="166")> _
    SaoTomeAndPrincipe = 166

    <EnumMember(Value:="167")> _
    SaudiArabia = 167

    <EnumMember(Value:="168")> _
    Senegal = 168

    <EnumMember(Value:="169")> _
    SerbiaAndMontenegro = 169

    <EnumMember(Value:="170")> _
    Seychelles = 170

    <EnumMember(Value:="171")> _
    SierraLeone = 171

    <EnumMember(Value:="172")> _
    Singapore = 172

    <EnumMember(Value:="173")> _
    Slovakia = 173

    <EnumMember(Value:="174")> _
    Slovenia = 174

    <EnumMember(Value:="175")> _
    SolomonIslands = 175

    <EnumMember(Value:="176")> _
    Somalia = 176

    <EnumMember(Value:="177")> _
    SouthAfrica = 177

    <EnumMember(Value:="178")> _
    Spain = 178

    <EnumMember(Value:="179")> _
    SriLanka = 179

    <EnumMember(Value:="180")> _
    Sudan = 180

    <EnumMember(Value:="181")> _
    Suriname = 181

    <EnumMember(Value:="182")> _
    Swaziland = 182

    <EnumMember(Value:="183")> _
    Sweden = 183

    <EnumMember(Value:="184")> _
    Switzerland = 184

    <EnumMember(Value:="185")> _
    Syria = 185

    <EnumMember(Value:="186")> _
    Taiwan = 186

    <EnumMember(Value:="187")> _
    Tajikistan = 187

    <EnumMember(Value:="188")> _
    Tanzania = 188

    <EnumMember(Value:="189")> _
    Thailand = 189

    <EnumMember(Value:="190")> _
    Togo = 190

    <EnumMember(Value:="191")> _
    Tonga = 191

    <EnumMember(Value:="192")> _
    TrinidadAndTobago = 192

    <EnumMember(Value:="193")> _
    Tunisia = 193

    <EnumMember(Value:="194")> _
    Turkey = 194

    <EnumMember(Value:="195")> _
    Turkmenistan = 195

    <EnumMember(Value:="196")> _
    TurksAndCaicosIslands = 196

    <EnumMember(Value:="197")> _
    Tuvalu = 197

    <EnumMember(Value:="198")> _
    Uganda = 198

    <EnumMember(Value:="199")> _
    Ukraine = 199

    <EnumMember(Value:="200")> _
    UnitedArabEmirates = 200

    <EnumMember(Value:="201")> _
    Uruguay = 201

    <EnumMember(Value:="202")> _
    Uzbekistan = 202

    <EnumMember(Value:="203")> _
    Vanuatu = 203

    <EnumMember(Value:="204")> _
    Venezuela = 204

    <EnumMember(Value:="205")> _
    Vietnam = 205

    <EnumMember(Value:="206")> _
    Yemen = 206

    <EnumMember(Value:="207")> _
    Zambia = 207

    <EnumMember(Value:="208")> _
    Zimbabwe = 208

    ''' <summary>
    ''' Iran through Italy take 209 to 213 after Zimbabwe rather than their alphabetical places
    ''' between Indonesia (95) and Jamaica (96), and this leaves every earlier value unchanged.
    ''' </summary>
    <EnumMember(Value:="209")> _
    Iran = 209

    <EnumMember(Value:="210")> _
    Iraq = 210

    <EnumMember(Value:="211")> _
    Ireland = 211

    <EnumMember(Value:="212")> _
    Israel = 212

    <EnumMember(Value:="213")> _
    Italy = 213

    ''' <summary>
    ''' Other holds the highest value, 214, so defined values span -1 to 214 with 32 and 74 missing.
    ''' Any member added later needs a number not yet used and an EnumMember Value string equal to
    ''' that number.
    ''' </summary>
    <EnumMember(Value:="214")> _
    Other = 214
End Enum
End Namespace
