' Declares the WCF contract for web versions: loading a summary list, and loading one web version
' by id. Both operations are synchronous only, and each takes a Request and returns a Response
' from the WebVersionService namespace.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.WebVersionService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract(), ServiceModel.DataContractFormat()>
    Public Interface IWebVersionService
        Inherits IServiceBaseWithIDisposable

#Region "Load Summary List Operation"

        <OperationContract()>
        Function LoadSummaryList(ByVal request As LoadSummaryList.Request) As LoadSummaryList.Response

#End Region

#Region "Load WebVersion Operation"

        <OperationContract()>
        Function LoadWebVersionById(ByVal request As LoadWebVersionById.Request) As LoadWebVersionById.Response

#End Region

    End Interface
End Namespace
