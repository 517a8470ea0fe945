' Gives county and zip code blackout locations as 1 and 2, with no member at 0, so an unset field
' holds a value that matches no name. The Xml and Soap attributes put the type in one XML
' namespace for those serializers.
Imports System.Runtime.Serialization

Namespace Enums.Blackout

    <Serializable()>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/Blackout")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/Blackout")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/Blackout")>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BlackoutLocationType")>
    Public Enum BlackoutLocationType
        <EnumMember(Value:="1")>
        County = 1
        <EnumMember(Value:="2")>
        ZipCode = 2
    End Enum

End Namespace
