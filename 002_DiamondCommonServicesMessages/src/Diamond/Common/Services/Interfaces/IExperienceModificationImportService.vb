' Declares a WCF contract for importing experience-modification records and loading the record
' list. Each operation is available as a synchronous call or as a Begin/End pair mapped to the
' same operation.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.ExperienceModificationImportService

Namespace Global.Diamond.Common.Services.Interfaces

    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IExperienceModificationImportService
        Inherits IServiceBaseWithIDisposable

#Region " ImportRecords "

        <OperationContract()>
        Function ImportRecords(ByVal request As ImportRecords.Request) As ImportRecords.Response

        ''' <summary>
        ''' Starting an import through this Begin method keeps the caller unblocked. The callback
        ''' fires when the reply arrives, and EndImportRecords then returns the response or rethrows
        ''' any fault.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginImportRecords(ByVal request As ImportRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndImportRecords(ByVal e As IAsyncResult) As ImportRecords.Response

#End Region

#Region " LoadRecordList "

        <OperationContract()>
        Function LoadRecordList(ByVal request As LoadRecordList.Request) As LoadRecordList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadRecordList(ByVal request As LoadRecordList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadRecordList(ByVal e As IAsyncResult) As LoadRecordList.Response

#End Region

    End Interface

End Namespace
