' Declares the WCF contract for portal configuration data. It pairs a load and an update operation
' for document categories, documents, merchandise categories, product colors, products, product
' sizes and supplies, and adds one document download. Every operation takes a single Request and
' returns its matching Response, both nested in a message class named after the operation and
' serialized by DataContractSerializer because of DataContractFormat. The contract keeps no state
' and enforces no order between a load and a later update.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.PortalConfigurationService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract(), DataContractFormat()>
    Public Interface IPortalConfigurationService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' Parameters here are named request in lower case. The wrapped message body carries the
        ''' parameter name and XML element names are case-sensitive, so this casing is part of what
        ''' clients send and must stay as it is.
        ''' </summary>
        <OperationContract()>
        Function DocumentCategoryLoad(ByVal request As DocumentCategoryLoad.Request) As DocumentCategoryLoad.Response

        <OperationContract()>
        Function DocumentCategoryUpdate(ByVal request As DocumentCategoryUpdate.Request) As DocumentCategoryUpdate.Response

        <OperationContract()>
        Function DocumentDownload(ByVal request As DocumentDownload.Request) As DocumentDownload.Response

        <OperationContract()>
        Function DocumentLoad(ByVal request As DocumentLoad.Request) As DocumentLoad.Response

        <OperationContract()>
        Function DocumentUpdate(ByVal request As DocumentUpdate.Request) As DocumentUpdate.Response

        <OperationContract()>
        Function MerchandiseCategoryLoad(ByVal request As MerchandiseCategoryLoad.Request) As MerchandiseCategoryLoad.Response

        <OperationContract()>
        Function MerchandiseCategoryUpdate(ByVal request As MerchandiseCategoryUpdate.Request) As MerchandiseCategoryUpdate.Response

        <OperationContract()>
        Function MerchandiseProductColorLoad(ByVal request As MerchandiseProductColorLoad.Request) As MerchandiseProductColorLoad.Response

        <OperationContract()>
        Function MerchandiseProductColorUpdate(ByVal request As MerchandiseProductColorUpdate.Request) As MerchandiseProductColorUpdate.Response

        ''' <summary>
        ''' Operations are listed alphabetically rather than grouped, so MerchandiseProductLoad sits
        ''' apart from its MerchandiseProductUpdate partner. Declaration order has no effect on the
        ''' wire contract.
        ''' </summary>
        <OperationContract()>
        Function MerchandiseProductLoad(ByVal request As MerchandiseProductLoad.Request) As MerchandiseProductLoad.Response

        <OperationContract()>
        Function MerchandiseProductSizeLoad(ByVal request As MerchandiseProductSizeLoad.Request) As MerchandiseProductSizeLoad.Response

        <OperationContract()>
        Function MerchandiseProductSizeUpdate(ByVal request As MerchandiseProductSizeUpdate.Request) As MerchandiseProductSizeUpdate.Response

        <OperationContract()>
        Function MerchandiseProductUpdate(ByVal request As MerchandiseProductUpdate.Request) As MerchandiseProductUpdate.Response

        <OperationContract()>
        Function SupplyLoad(ByVal request As SupplyLoad.Request) As SupplyLoad.Response

        <OperationContract()>
        Function SupplyUpdate(ByVal request As SupplyUpdate.Request) As SupplyUpdate.Response

    End Interface
End Namespace
