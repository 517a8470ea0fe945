' Holds one GLB code, Insurance at 4, for Metro requests.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.ThirdParty.Metro

    ''' <summary>
    ''' XmlType, XmlRoot and SoapType give the XML and SOAP serializers a shared namespace, while
    ''' DataContract covers data contract serialization.
    ''' </summary>
    <Serializable()>
    <XmlType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <XmlRoot(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <SoapType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <DataContract(Name:="GLBCodeType")>
    Public Enum GLBCodeType

        <EnumMember(Value:="4")> Insurance = 4

    End Enum

End Namespace
