' Names the sections of pilot data that can be processed, from filing info to certificates and
' ratings. Members take implicit values 0 to 8 matching their EnumMember strings. There is no none
' member, so an unset field reads as FilingInfo.
Namespace Enums

    <Serializable()> <Runtime.Serialization.DataContract(Name:="PilotProcessingData")> Public Enum PilotProcessingData

        <Runtime.Serialization.EnumMember(Value:="0")> FilingInfo
        <Runtime.Serialization.EnumMember(Value:="1")> PolicyUnderwriting
        <Runtime.Serialization.EnumMember(Value:="2")> LossHistory
        <Runtime.Serialization.EnumMember(Value:="3")> Modifier
        <Runtime.Serialization.EnumMember(Value:="4")> PilotHistory
        <Runtime.Serialization.EnumMember(Value:="5")> PhoneEmail
        <Runtime.Serialization.EnumMember(Value:="6")> Violations
        <Runtime.Serialization.EnumMember(Value:="7")> AircraftUse
        <Runtime.Serialization.EnumMember(Value:="8")> CertRatings
    End Enum

End Namespace
