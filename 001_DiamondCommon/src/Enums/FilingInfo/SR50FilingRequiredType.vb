' Lists SR50 filing states, each written by data contracts as its number in text ("0", "1" and so
' on).
Namespace Enums.FilingInfo
<Runtime.Serialization.DataContract(Name:="SR50FilingRequiredType")>
Public Enum SR50FilingRequiredType

    ''' <summary>
    ''' Unknown is -1, leaving 0 for Not_Required.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="-1")>
    <ComponentModel.Description("")>
    Unknown = -1

    <Runtime.Serialization.EnumMember(Value:="0")>
    <ComponentModel.Description("Not Required")>
    Not_Required = 0
     
    <Runtime.Serialization.EnumMember(Value:="1")>
    <ComponentModel.Description("SR50 Required")>
    SR50_Required = 1
    
    <Runtime.Serialization.EnumMember(Value:="2")>
    <ComponentModel.Description("SR50 Issued")>
    SR50_Issued = 2
     
End Enum
End Namespace
