Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.DetailSettingService

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' DataContractFormat makes WCF serialize the Request and Response types with
    ''' DataContractSerializer rather than XmlSerializer, so their members follow data contract
    ''' rules.
    ''' </summary>
    <ServiceContract(), DataContractFormat()>
    Public Interface IDetailSettingsService
        Inherits IServiceBaseWithIDisposable


        ''' <summary>
        ''' Each operation takes one Request and returns one Response from
        ''' Messages.DetailSettingService. New inputs can be added there without changing the
        ''' signatures here.
        ''' </summary>
        <OperationContract()>
        Function GetSettingDescription(ByVal request As GetSettingDescription.Request) As GetSettingDescription.Response
        ''' <summary>
        ''' Begin returns before the reply exists. The callback runs once the reply is in and should
        ''' call EndGetSettingDescription to collect the Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSettingDescription(ByVal request As GetSettingDescription.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Pass this only the IAsyncResult returned by BeginGetSettingDescription. A result from
        ''' another Begin call is not valid here.
        ''' </summary>
        Function EndGetSettingDescription(ByVal e As IAsyncResult) As GetSettingDescription.Response

        ''' <summary>
        ''' The request and response types are built from the GetSettings members imported from
        ''' Messages.DetailSettingService.
        ''' </summary>
        <OperationContract()>
        Function GetSettings(ByVal request As GetSettings.Request) As GetSettings.Response
        ''' <summary>
        ''' The [object] parameter is bracketed only because Object is a Visual Basic keyword. Its
        ''' value is handed back untouched as the state of the returned IAsyncResult.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSettings(ByVal request As GetSettings.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' If the operation has not finished, End blocks until it does. A fault from the service
        ''' surfaces as an exception thrown from End, not from Begin.
        ''' </summary>
        Function EndGetSettings(ByVal e As IAsyncResult) As GetSettings.Response

        ''' <summary>
        ''' Every operation keeps the same three-member shape. To add one, write the synchronous
        ''' form, a Begin form marked AsyncPattern:=True, and an unattributed End form whose
        ''' suffixes all match exactly.
        ''' </summary>
        <OperationContract()>
        Function GetSettingsByCSL(ByVal request As GetSettingsByCSL.Request) As GetSettingsByCSL.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSettingsByCSL(ByVal request As GetSettingsByCSL.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndGetSettingsByCSL(ByVal e As IAsyncResult) As GetSettingsByCSL.Response

        <OperationContract()>
        Function GetSettingValue(ByVal request As GetSettingValue.Request) As GetSettingValue.Response
        ''' <summary>
        ''' The name after Begin must equal the synchronous name above. Otherwise WCF cannot treat
        ''' the two as one operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSettingValue(ByVal request As GetSettingValue.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndGetSettingValue(ByVal e As IAsyncResult) As GetSettingValue.Response

        ''' <summary>
        ''' All inputs for this lookup travel inside the single Request object rather than as
        ''' separate parameters.
        ''' </summary>
        <OperationContract()>
        Function GetSettingValueByPolicyIDImageAndVersion(ByVal request As GetSettingValueByPolicyIDImageAndVersion.Request) As GetSettingValueByPolicyIDImageAndVersion.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSettingValueByPolicyIDImageAndVersion(ByVal request As GetSettingValueByPolicyIDImageAndVersion.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' The return type must be the same Response type the synchronous form returns, because
        ''' both forms describe the same reply message.
        ''' </summary>
        Function EndGetSettingValueByPolicyIDImageAndVersion(ByVal e As IAsyncResult) As GetSettingValueByPolicyIDImageAndVersion.Response

        <OperationContract()>
        Function IsValidSetting(ByVal request As IsValidSetting.Request) As IsValidSetting.Response
        ''' <summary>
        ''' The callback may run on a different thread from the one that called Begin.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIsValidSetting(ByVal request As IsValidSetting.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndIsValidSetting(ByVal e As IAsyncResult) As IsValidSetting.Response

        ''' <summary>
        ''' This is the last operation of the contract and follows the same pairing rules as the
        ''' ones above.
        ''' </summary>
        <OperationContract()>
        Function SettingRetrieveByID(ByVal request As SettingRetrieveByID.Request) As SettingRetrieveByID.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginSettingRetrieveByID(ByVal request As SettingRetrieveByID.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Call this End method only once for a given IAsyncResult.
        ''' </summary>
        Function EndSettingRetrieveByID(ByVal e As IAsyncResult) As SettingRetrieveByID.Response

    End Interface
End Namespace
