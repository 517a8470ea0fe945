' Names the measure a premium is based on, numbered 0 through 7 by declaration order to match each
' EnumMember string.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums

    <Serializable()>
    <DataContract(Name:="PremiumBasisCode")>
    Public Enum PremiumBasisCode

        ''' <summary>
        ''' None stays the default value 0 but is hidden from IntelliSense, so code completion
        ''' offers only the real bases.
        ''' </summary>
        <EnumMember(Value:="0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        None

        <EnumMember(Value:="1")>
        GrossSales

        <EnumMember(Value:="2")>
        Payroll

        <EnumMember(Value:="3")>
        Area

        <EnumMember(Value:="4")>
        TotalCost

        <EnumMember(Value:="5")>
        Admissions

        <EnumMember(Value:="6")>
        Unit

        <EnumMember(Value:="7")>
        Other
    End Enum

End Namespace
