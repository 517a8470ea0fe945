Imports System.Runtime.Serialization

Namespace Enums.Salvage

    ''' <summary>
    ''' Represents Odometer Reading Type.
    ''' </summary>
    <Serializable(), DataContract(Name:="OdometerReadingType")>
    Public Enum OdometerReadingType

        ''' <summary>
        ''' Represents no odometer reading type.
        ''' </summary>
        <EnumMember(Value:="0")>
        NA = 0

        ''' <summary>
        ''' Represents an actual odometer reading.
        ''' </summary>
        <EnumMember(Value:="1")>
        Actual = 1

        ''' <summary>
        ''' Represents an estimated odometer reading.
        ''' </summary>
        <EnumMember(Value:="2")>
        Estimated = 2

        ''' <summary>
        ''' Represents a reading that exceeds mechanical limits.
        ''' </summary>
        <EnumMember(Value:="3")>
        ExceedsMechanicalLimits = 3

        ''' <summary>
        ''' Represents a reading that is not actual.
        ''' </summary>
        <EnumMember(Value:="4")>
        NotActual = 4

        ''' <summary>
        ''' Represents an inaccessible odometer.
        ''' </summary>
        <EnumMember(Value:="5")>
        Inaccessible = 5

        ''' <summary>
        ''' Represents an exempt odometer reading.
        ''' </summary>
        <EnumMember(Value:="6")>
        Exempt = 6

    End Enum
End Namespace
