' Implicit values 0 to 3 match their EnumMember strings. NotAssigned, at 0, is marked
' Browsable(False), so designers and property grids that honour that attribute do not list it.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Policy.SR2226

    <Serializable(), DataContractAttribute(Name:="SR2226ActivityType")> _
    Public Enum ActivityType
        <EnumMember(Value:="0"), Browsable(False)> NotAssigned
        <EnumMember(Value:="1")> ImportFileProcessed
        <EnumMember(Value:="2")> ExportFileCreated
        <EnumMember(Value:="3")> RealTime
    End Enum

End Namespace
