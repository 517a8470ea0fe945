' Names the source or method used for a vehicle information lookup, from ISO models and outside
' providers to custom and implementation-specific lookups. Each member serializes under data
' contracts as its EnumMember string.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Enums.VehicleInfoLookupType


<Serializable()>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/vehicleinfolookuptype")>
<XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/vehicleinfolookuptype")>
<SoapType(Namespace:="http://www.ralrolor.com/common/enums/vehicleinfolookuptype")>
<DataContract(Name:="VehicleInfoLookupType")>
Public Enum VehicleInfoLookupType

    <EnumMember(Value:="0")> NA = 0

    <Description("Model ISO")>
    <EnumMember(Value:="1")> ModelISO

    <EnumMember(Value:="2")> Redbook

    ''' <summary>
    ''' Polk stores 4 but serializes as "3", and Kelley stores 3 but serializes as "4". Numeric
    ''' comparisons and data contract payloads therefore see different numbers for these two.
    ''' </summary>
    <EnumMember(Value:="3")> Polk = 4

	<EnumMember(Value:="4")> Kelley = 3

    ''' <summary>
    ''' The explicit 5 is needed. Without it this member would follow Kelley's 3 and take 4, the
    ''' same value as Polk. The members after it, up to ModelIsoRapaApi, then run from 6 to 15.
    ''' </summary>
    <EnumMember(Value:="5")> PipMedPayUpdates = 5

    <EnumMember(Value:="6")> RedbookMftgUpdates

    <EnumMember(Value:="7")> Custom

    <EnumMember(Value:="8")> CustomUsingModelISO

    <EnumMember(Value:="9")> ModelISORAPA

    <EnumMember(Value:="10")> ModelISORAPALiability

    <EnumMember(Value:="11")> HLDI

    <EnumMember(Value:="12")> ModelISOMC

    <EnumMember(Value:="13")> ImplementationSpecific

    <EnumMember(Value:="14")> VINtelligence
	
    <EnumMember(Value:="15")> ModelIsoRapaApi

    <EnumMember(Value:="16")> Unknown = 16

    <EnumMember(Value:="17")> Generic = 17

    <EnumMember(Value:="18")> MidPoint = 18

    <EnumMember(Value:="19")> DataSource = 19

End Enum
End Namespace
