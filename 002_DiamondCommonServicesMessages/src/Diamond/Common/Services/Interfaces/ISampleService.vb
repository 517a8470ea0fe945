' Declares a WCF service contract with two operations. Each is offered as a blocking call and as a
' Begin/End pair, and WCF treats all three methods as one operation on the wire. Request and
' response types come from the SampleService message namespace through the SampleMessages alias.
Option Strict On
Option Explicit On
Option Infer On

Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports System.Security.Permissions
Imports SampleMessages = Diamond.Common.Services.Messages.SampleService

Namespace Global.Diamond.Common.Services.Interfaces

<ServiceContract(), DataContractFormat()>
Public Interface ISampleService
    Inherits IServiceBaseWithIDisposable

    <OperationContract()>
    Function SampleMethod1(ByVal request As SampleMessages.SampleMethod1.Request) As SampleMessages.SampleMethod1.Response

    ''' <summary>
    ''' AsyncPattern ties this method to EndSampleMethod1. WCF drops the Begin prefix, so the pair
    ''' maps to the same SampleMethod1 operation as the blocking call.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginSampleMethod1(ByVal request As SampleMessages.SampleMethod1.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    ''' <summary>
    ''' This method carries no OperationContract because WCF reads the operation from the matching
    ''' Begin method. The IAsyncResult passed in must be the one that Begin returned.
    ''' </summary>
    Function EndSampleMethod1(ByVal e As IAsyncResult) As SampleMessages.SampleMethod1.Response

    <OperationContract()>
    Function SampleMethod2(ByVal request As SampleMessages.SampleMethod2.Request) As SampleMessages.SampleMethod2.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSampleMethod2(ByVal request As SampleMessages.SampleMethod2.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSampleMethod2(ByVal e As IAsyncResult) As SampleMessages.SampleMethod2.Response

End Interface

End Namespace 'Diamond.Common.Services.Interfaces
