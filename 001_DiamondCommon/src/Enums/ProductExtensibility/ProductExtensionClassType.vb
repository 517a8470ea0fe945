' Names product extension class types, with Company (1) the only kind besides the default
' Unassigned.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ProductExtensibility

    <Serializable()> _
     <DataContract(Name:="ProductExtensionClassType")> _
    Public Enum ProductExtensionClassType
        <EnumMember(Value:="0")> Unassigned = 0
        <EnumMember(Value:="1")> Company = 1
    End Enum

End Namespace
