' Names SQL error kinds: GenericError is 1 and EmptySQL is 2. Besides DataContract, the XmlType
' and SoapType attributes set the XML namespace used when XmlSerializer or SOAP encoding writes
' this enum.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums
    <Serializable()>
    <XmlType(Namespace:="http://www.ralrolor.com/common/enums")>
    <SoapType(Namespace:="http://www.ralrolor.com/common/enums")>
    <DataContract(Name:="SQLError")>
    Public Enum SQLError
        <EnumMember(Value:="1")>
        GenericError = 1
        <EnumMember(Value:="2")>
        EmptySQL
    End Enum
End Namespace
