Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace Enums.Download
''' <summary>
''' Entry Point
''' </summary>
<Serializable()> _
<XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/Download"), _
 XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/Download"), _
 SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/Download"), _
 DataContractAttribute(Name:="EntryPoint")> _
Public Enum EntryPoint As Integer

    ''' <summary>
    ''' Download Policy List
    ''' </summary>
    <EnumMember(Value:="1")> DownloadPolicyList = 1

    ''' <summary>
    ''' Issuance
    ''' </summary>
    <EnumMember(Value:="2")> Issuance = 2

    ''' <summary>
    ''' Download All Policies For Selected Agencies
    ''' </summary>
    <EnumMember(Value:="3")> DownloadAllPoliciesForSelectedAgencies = 3

End Enum
End Namespace
