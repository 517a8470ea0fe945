' Declares a WCF contract with a single operation, ReplaceVehicle. It is offered synchronously and
' as an AsyncPattern Begin/End pair that WCF maps to the same operation name.
#Region "Option"

Option Explicit On
Option Infer On
Option Strict On

Imports Diamond.Common.Services.Messages
#End Region

#Region "Imports"

Imports System.ServiceModel

#End Region

Namespace Global.Diamond.Common.Services.Interfaces

    <ServiceContract()> <DataContractFormat()> Public Interface IAutoService
        Inherits IServiceBaseWithIDisposable

#Region "Methods"
        <OperationContract()> Function ReplaceVehicle(ByVal request As AutoService.ReplaceVehicle.Request) As AutoService.ReplaceVehicle.Response
        <OperationContract(AsyncPattern:=True)> Function BeginReplaceVehicle(
                        ByVal request As AutoService.ReplaceVehicle.Request,
                        callback As AsyncCallback,
                        [object] As Object) As IAsyncResult
        ''' <summary>
        ''' It carries no attribute by WCF rule and returns the Response for the IAsyncResult that
        ''' BeginReplaceVehicle produced.
        ''' </summary>
        Function EndReplaceVehicle(e As IAsyncResult) As AutoService.ReplaceVehicle.Response
#End Region

    End Interface

End Namespace
