' Says how a check was voided, as codes 0 to 2 with Regular at 0, the value of an unset field; the
' Xml and Soap attributes give it the check enums' XML namespace.
Imports System.Runtime.Serialization

Namespace Enums.Checks
    <Serializable()>
    <DataContractAttribute(Name:="CheckVoidType")>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    Public Enum CheckVoidType
        <EnumMember(Value:="2")> Cancelled = 2
        <EnumMember(Value:="0")> Regular = 0
        <EnumMember(Value:="1")> StopPayment = 1
    End Enum
End Namespace
