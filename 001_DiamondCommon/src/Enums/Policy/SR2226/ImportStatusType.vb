' Implicit values 0 to 3 match their EnumMember strings; NotAssigned is 0, the unset default, and
' Browsable(False) hides it where honoured.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Policy.SR2226

    <Serializable(), DataContractAttribute(Name:="SR2226ImportStatusType")> _
    Public Enum ImportStatusType
        <EnumMember(Value:="0"), Browsable(False)> NotAssigned
        <EnumMember(Value:="1")> Imported
        <EnumMember(Value:="2")> Failed
        <EnumMember(Value:="3")> Complete
    End Enum

End Namespace
