' Defines the single allowed version value for PDF request XML, which the serializer writes as
' "1.0" through Item10.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.StreamingPDFRequest

    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pdf/schema")>  _
    Public Enum tCURRENTVERSION

        <XmlEnumAttribute("1.0")>  _
        Item10
    End Enum
End Namespace
