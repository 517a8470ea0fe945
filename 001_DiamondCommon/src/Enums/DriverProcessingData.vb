Namespace Enums

    ''' <summary>
    ''' Numbering starts at CreditScore = 0, so an unset field reads as CreditScore, and no member
    ''' means none. Values run from 0 through 8 with no gaps.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DriverProcessingData))>
    Public Enum DriverProcessingData

        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.CreditScore))>
        CreditScore = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.Employment))>
        Employment = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.FilingInfo))>
        FilingInfo = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.PolicyUnderwriting))>
        PolicyUnderwriting = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.LossHistory))>
        LossHistory = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.Modifier))>
        Modifier = 5

        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.TieringInfo))>
        TieringInfo = 6

        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.PhoneEmail))>
        PhoneEmail = 7
        <Runtime.Serialization.EnumMember(Value:=CInt(DriverProcessingData.Violations))>
        Violations = 8

    End Enum

End Namespace
