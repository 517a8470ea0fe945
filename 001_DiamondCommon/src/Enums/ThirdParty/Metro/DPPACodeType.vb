Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.ThirdParty.Metro

    ''' <summary>
    ''' Single member. XmlSerializer writes the name InsuranceClaimsInvestigation, while
    ''' DataContractSerializer writes "6".
    ''' </summary>
    <Serializable()>
    <XmlType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <XmlRoot(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <SoapType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <DataContract(Name:="DPPACodeType")>
    Public Enum DPPACodeType

        ''' <summary>
        ''' Under the DataContract attribute only members marked EnumMember can be serialized. A
        ''' field holding any value other than 6, including the default 0, makes
        ''' DataContractSerializer throw.
        ''' </summary>
        <EnumMember(Value:="6")> InsuranceClaimsInvestigation = 6

    End Enum

End Namespace
