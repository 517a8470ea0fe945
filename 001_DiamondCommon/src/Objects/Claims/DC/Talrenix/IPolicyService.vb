' Generated service contract for a policy service with a summary search and a detail search. Each
' search is declared twice, once as a blocking method and once as a Task-returning method. The two
' forms of a search share the same action and reply action, so the service model treats them as
' one operation on the wire, and a client may call either form.
Imports System.CodeDom.Compiler
Imports System.ServiceModel

Namespace Objects.Claims.DC.Talrenix
    <GeneratedCode("System.ServiceModel", "4.0.0.0")>
    <ServiceContract(ConfigurationName:="Objects.Claims.DC.Talrenix.IPolicyService")>
    Public Interface IPolicyService

        ''' <summary>
        ''' XmlSerializerFormat is applied only to the blocking form; SupportFaults makes declared
        ''' faults go through XmlSerializer too.
        ''' </summary>
        <OperationContract(Action:="http://tempuri.org/IPolicyService/SummarySearch", ReplyAction:="http://tempuri.org/IPolicyService/SummarySearchResponse")>
        <XmlSerializerFormat(SupportFaults:=True)>
        Function SummarySearch(request As SummarySearchRequest) As SummarySearchResponse

        <OperationContract(Action:="http://tempuri.org/IPolicyService/SummarySearch", ReplyAction:="http://tempuri.org/IPolicyService/SummarySearchResponse")>
        Function SummarySearchAsync(request As SummarySearchRequest) As Threading.Tasks.Task(Of SummarySearchResponse)

        <OperationContract(Action:="http://tempuri.org/IPolicyService/DetailSearch", ReplyAction:="http://tempuri.org/IPolicyService/DetailSearchResponse")>
        <XmlSerializerFormat(SupportFaults:=True)>
        Function DetailSearch(request As DetailSearchRequest) As DetailSearchResponse

        <OperationContract(Action:="http://tempuri.org/IPolicyService/DetailSearch", ReplyAction:="http://tempuri.org/IPolicyService/DetailSearchResponse")>
        Function DetailSearchAsync(request As DetailSearchRequest) As Threading.Tasks.Task(Of DetailSearchResponse)

    End Interface
End Namespace
