' Lists the kinds of report or search a Metro request can ask for, numbered without gaps from 0 to
' 51. Every member carries matching EnumMember text, and the type also carries namespace
' attributes for the XML and SOAP serializers.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.ThirdParty.Metro

    ''' <summary>
    ''' Data contract serialization writes the number as text while XmlSerializer writes the member
    ''' name, so MV104 travels as "13" in one format and "MV104" in the other; renaming a member
    ''' changes only the XML form.
    ''' </summary>
    <Serializable()>
    <XmlType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <XmlRoot(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <SoapType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <DataContract(Name:="RequestType")>
    Public Enum RequestType

        ''' <summary>
        ''' NA is 0, the default, so a request whose type was never set reads as NA.
        ''' </summary>
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> AutoAccident = 1
        <EnumMember(Value:="2")> AutoTheft = 2
        <EnumMember(Value:="3")> AutoTheftRecovery = 3
        <EnumMember(Value:="4")> DrivingHistory = 4
        <EnumMember(Value:="5")> CoronerReports = 5
        <EnumMember(Value:="6")> FireHome = 6
        <EnumMember(Value:="7")> Burglary = 7
        <EnumMember(Value:="8")> DeathCertificate = 8
        <EnumMember(Value:="9")> Incident = 9
        <EnumMember(Value:="10")> LocateDefendantWitness = 10
        <EnumMember(Value:="11")> EMSRescueSquad = 11
        <EnumMember(Value:="12")> SupplementalAddendum = 12
        <EnumMember(Value:="13")> MV104 = 13
        <EnumMember(Value:="14")> FaceSheet = 14
        <EnumMember(Value:="15")> AccidentGrid = 15
        <EnumMember(Value:="16")> DUIReport = 16
        <EnumMember(Value:="17")> MetroDMV = 17
        <EnumMember(Value:="18")> MetroCourtSearch = 18
        <EnumMember(Value:="19")> WorkersCompensation = 19
        <EnumMember(Value:="20")> OSHA = 20
        <EnumMember(Value:="21")> Other = 21
        <EnumMember(Value:="22")> ActivitiesFixedRate = 22
        <EnumMember(Value:="23")> ProperyAndJudgements = 23
        <EnumMember(Value:="24")> RegistrationCheckDMV = 24
        <EnumMember(Value:="25")> InsuranceCheck = 25
        <EnumMember(Value:="26")> TitleCheck = 26
        <EnumMember(Value:="27")> SubrogationFinancialAssets = 27
        <EnumMember(Value:="28")> VandalismAuto = 28
        <EnumMember(Value:="29")> WeatherReport = 29
        <EnumMember(Value:="30")> FireAuto = 30
        <EnumMember(Value:="31")> Photos = 31
        <EnumMember(Value:="32")> DispositionOfCharges = 32
        <EnumMember(Value:="33")> LogSheetLogEntry = 33
        <EnumMember(Value:="34")> CrimeGrid = 34
        <EnumMember(Value:="35")> Investigation = 35
        <EnumMember(Value:="36")> MetroCarHistory = 36
        <EnumMember(Value:="37")> MetroPeopleSearch = 37
        <EnumMember(Value:="38")> LetterOfInterest = 38
        ''' <summary>
        ''' From 39 onward each name starts with a short prefix and an underscore. Keep these names
        ''' as they stand, because the XML form carries the full name.
        ''' </summary>
        <EnumMember(Value:="39")> ADD_Addendum = 39
        <EnumMember(Value:="40")> ARE_ArrestReport = 40
        <EnumMember(Value:="41")> AUD_911Audio = 41
        <EnumMember(Value:="42")> BC_BirthCertificate = 42
        <EnumMember(Value:="43")> HL_HailReport = 43
        <EnumMember(Value:="44")> LT_LightningReport = 44
        <EnumMember(Value:="45")> NMV_NationalMVTitleInfo = 45
        <EnumMember(Value:="46")> RC_ReconstructionReport = 46
        <EnumMember(Value:="47")> TRN_911Transcript = 47
        <EnumMember(Value:="48")> TX_ToxicologyReport = 48
        <EnumMember(Value:="49")> VID_Video = 49
        <EnumMember(Value:="50")> VW_OEMVehicleBaseWeight = 50
        ''' <summary>
        ''' ARV_AllRegisteredVehicles is last and holds 51. A member appended after it needs both
        ''' its number and its EnumMember text set, as the rest have, or the two forms drift apart.
        ''' </summary>
        <EnumMember(Value:="51")> ARV_AllRegisteredVehicles = 51

    End Enum

End Namespace
