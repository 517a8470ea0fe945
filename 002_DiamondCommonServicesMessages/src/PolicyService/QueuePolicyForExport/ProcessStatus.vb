' Outcome of queuing a policy for export, typed for XML, SOAP and data contract serializers under
' one namespace.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace PolicyService.QueuePolicyForExport
    <[Serializable](), XmlType(Namespace:="http://www.ralrolor.com/Messages/PolicyService/QueuePolicyForExport"), _
    XmlRoot(Namespace:="http://www.ralrolor.com/Messages/PolicyService/QueuePolicyForExport"), _
    SoapType(Namespace:="http://www.ralrolor.com/Messages/PolicyService/QueuePolicyForExport"), _
    DataContract(Name:="ProcessStatus")> _
    Public Enum ProcessStatus

        ''' <summary>
        ''' Implicit values 0 to 3 follow declaration order and match the wire strings.
        ''' </summary>
        <EnumMember(Value:="0")> NotProcessed
        <EnumMember(Value:="1")> QueuedSuccessfully
        <EnumMember(Value:="2")> AlreadyQueued
        <EnumMember(Value:="3")> InvalidPolicyId
    End Enum
End Namespace
