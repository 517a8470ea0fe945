' Two members at 0 and 1; NotAssigned, the unset default, is hidden by Browsable(False) wherever
' that attribute is honoured.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Policy.SR2226

    <Serializable(), DataContractAttribute(Name:="SR2226ImportFormatType")> _
    Public Enum ImportFormatType
        <EnumMember(Value:="0"), Browsable(False)> NotAssigned
        <EnumMember(Value:="1")> Standard
    End Enum

End Namespace
