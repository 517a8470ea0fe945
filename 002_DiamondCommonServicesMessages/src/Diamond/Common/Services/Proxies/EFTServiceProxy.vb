' Client-side proxy for the EFT and payment-profile operations of IEFTService. Each synchronous
' method passes its request and an operation name to the inherited Execute and returns the typed
' response. GetBusinessObject supplies the IEFTService target identity for a given method name.
' Most operations derive that name by reflection from the enclosing method, while
' LoadTransferablePaymentProfiles and TransferPaymentProfiles pass literals. Every Begin/End
' member throws NotImplementedException, so only the synchronous methods reach Execute.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.EFTService

Namespace Global.Diamond.Common.Services.Proxies
    Public Class EFTServiceProxy
        Inherits ProxyBase
        Implements IEFTService

        ''' <summary>
        ''' Supplies IEFTService as the type argument, the fixed identifiers "EFTService",
        ''' "Diamond.Services" and "Diamond.Services.EFTService", and the method name to
        ''' GetBusinessObjectInternal. These follow the same pattern as the DMV and employ-info
        ''' proxies, so copying this class for another service means changing the three strings and
        ''' the type argument together.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object

            Return Me.GetBusinessObjectInternal(Of IEFTService)("EFTService",
                                                                        "Diamond.Services",
                                                                        "Diamond.Services.EFTService",
                                                                        methodName)
        End Function

        ''' <summary>
        ''' GetCurrentMethod().Name yields "SavePolicyEftInfo" at run time, the same text as the
        ''' IEFTService member this implements. Execute thus receives an operation name that tracks
        ''' the method's own name.
        ''' </summary>
        Public Function SavePolicyEftInfo(request As SavePolicyEftInfo.Request) As SavePolicyEftInfo.Response Implements IEFTService.SavePolicyEftInfo

            Return Execute(Of SavePolicyEftInfo.Request, SavePolicyEftInfo.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        ''' <summary>
        ''' Hidden from IntelliSense by EditorBrowsableState.Never and throws on any call. Shadows
        ''' hides, rather than overrides, any inherited member of the same name. Every later
        ''' Begin/End pair except SaveEFTToken's repeats this form.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginSavePolicyEftInfo(request As SavePolicyEftInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginSavePolicyEftInfo

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndSavePolicyEftInfo(e As IAsyncResult) As SavePolicyEftInfo.Response Implements IEFTService.EndSavePolicyEftInfo

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Same forwarding as SavePolicyEftInfo, with the reflected name "SavePolicyHolderEftInfo"
        ''' and request and response types from the SavePolicyHolderEftInfo message group.
        ''' </summary>
        Public Function SavePolicyHolderEftInfo(request As SavePolicyHolderEftInfo.Request) As SavePolicyHolderEftInfo.Response Implements IEFTService.SavePolicyHolderEftInfo

            Return Execute(Of SavePolicyHolderEftInfo.Request, SavePolicyHolderEftInfo.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginSavePolicyHolderEftInfo(request As SavePolicyHolderEftInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginSavePolicyHolderEftInfo

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndSavePolicyHolderEftInfo(e As IAsyncResult) As SavePolicyHolderEftInfo.Response Implements IEFTService.EndSavePolicyHolderEftInfo

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' The operation name resolves to "ProcessEFTReturnFile". It differs from ProcessEFTReturn
        ''' further down only by its suffix, so the two are separate operations, and renaming either
        ''' method changes only its own name.
        ''' </summary>
        Public Function ProcessEFTReturnFile(request As ProcessEFTReturnFile.Request) As ProcessEFTReturnFile.Response Implements IEFTService.ProcessEFTReturnFile

            Return Execute(Of ProcessEFTReturnFile.Request, ProcessEFTReturnFile.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginProcessEFTReturnFile(request As ProcessEFTReturnFile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginProcessEFTReturnFile

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndProcessEFTReturnFile(e As IAsyncResult) As ProcessEFTReturnFile.Response Implements IEFTService.EndProcessEFTReturnFile

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' Forwards a CreateEFTFile request unchanged, with no check of request in this method
        ''' before Execute runs.
        ''' </summary>
        Public Function CreateEFTFile(request As CreateEFTFile.Request) As CreateEFTFile.Response Implements IEFTService.CreateEFTFile

            Return Execute(Of CreateEFTFile.Request, CreateEFTFile.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginCreateEFTFile(request As CreateEFTFile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginCreateEFTFile

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndCreateEFTFile(e As IAsyncResult) As CreateEFTFile.Response Implements IEFTService.EndCreateEFTFile

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' Despite the Begin prefix, this is an ordinary synchronous operation. Reflection yields
        ''' "BeginEFTFileProcessing", so its asynchronous pair is named BeginBeginEFTFileProcessing
        ''' and EndBeginEFTFileProcessing.
        ''' </summary>
        Public Function BeginEFTFileProcessing(request As BeginEFTFileProcessing.Request) As BeginEFTFileProcessing.Response Implements IEFTService.BeginEFTFileProcessing

            Return Execute(Of BeginEFTFileProcessing.Request, BeginEFTFileProcessing.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function
        ''' <summary>
        ''' This is the asynchronous half of the BeginEFTFileProcessing operation, not a start call
        ''' for it. Like the other Begin members, it throws on any call.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginBeginEFTFileProcessing(request As BeginEFTFileProcessing.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginBeginEFTFileProcessing

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndBeginEFTFileProcessing(e As IAsyncResult) As BeginEFTFileProcessing.Response Implements IEFTService.EndBeginEFTFileProcessing

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' The operation name from reflection is "LoadAllEFTGroups". LoadEFTGroup, DeleteEFTGroup
        ''' and SaveEFTGroupInfo below use the same forwarding with their own message types.
        ''' </summary>
        Public Function LoadAllEFTGroups(request As LoadAllEFTGroups.Request) As LoadAllEFTGroups.Response Implements IEFTService.LoadAllEFTGroups

            Return Execute(Of LoadAllEFTGroups.Request, LoadAllEFTGroups.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginLoadAllEFTGroups(request As LoadAllEFTGroups.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginLoadAllEFTGroups

            ' Throws like the other hidden Begin members; the asynchronous pairs from
            ' LoadAllEFTGroups through SetDefaultToken all repeat this shape.
            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndLoadAllEFTGroups(e As IAsyncResult) As LoadAllEFTGroups.Response Implements IEFTService.EndLoadAllEFTGroups

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' Reflected name "DeleteEFTGroup". The response is whatever Execute returns for this pair
        ''' of types, passed back without inspection.
        ''' </summary>
        Public Function DeleteEFTGroup(request As DeleteEFTGroup.Request) As DeleteEFTGroup.Response Implements IEFTService.DeleteEFTGroup

            Return Execute(Of DeleteEFTGroup.Request, DeleteEFTGroup.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginDeleteEFTGroup(request As DeleteEFTGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginDeleteEFTGroup

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndDeleteEFTGroup(e As IAsyncResult) As DeleteEFTGroup.Response Implements IEFTService.EndDeleteEFTGroup

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Reflected name "LoadEFTGroup", singular, as opposed to LoadAllEFTGroups above; the two
        ''' use distinct request and response types.
        ''' </summary>
        Public Function LoadEFTGroup(request As LoadEFTGroup.Request) As LoadEFTGroup.Response Implements IEFTService.LoadEFTGroup

            Return Execute(Of LoadEFTGroup.Request, LoadEFTGroup.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginLoadEFTGroup(request As LoadEFTGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginLoadEFTGroup

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndLoadEFTGroup(e As IAsyncResult) As LoadEFTGroup.Response Implements IEFTService.EndLoadEFTGroup

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' Reflected name "LoadSetupInfo". As with every reflection-based method here, pasting this
        ''' body into a differently named method would send that method's name, not "LoadSetupInfo".
        ''' </summary>
        Public Function LoadSetupInfo(request As LoadSetupInfo.Request) As LoadSetupInfo.Response Implements IEFTService.LoadSetupInfo

            Return Execute(Of LoadSetupInfo.Request, LoadSetupInfo.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginLoadSetupInfo(request As LoadSetupInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginLoadSetupInfo

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndLoadSetupInfo(e As IAsyncResult) As LoadSetupInfo.Response Implements IEFTService.EndLoadSetupInfo

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' Reflected name "SaveEFTGroupInfo". Together with LoadEFTGroup and DeleteEFTGroup, this
        ''' gives group load, save and delete, each a single Execute call with its own request type.
        ''' </summary>
        Public Function SaveEFTGroupInfo(request As SaveEFTGroupInfo.Request) As SaveEFTGroupInfo.Response Implements IEFTService.SaveEFTGroupInfo

            Return Execute(Of SaveEFTGroupInfo.Request, SaveEFTGroupInfo.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginSaveEFTGroupInfo(request As SaveEFTGroupInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginSaveEFTGroupInfo

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndSaveEFTGroupInfo(e As IAsyncResult) As SaveEFTGroupInfo.Response Implements IEFTService.EndSaveEFTGroupInfo

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' Reflected name "ValidateRoutingNumberAgainstList". The proxy makes no decision itself
        ''' and returns Execute's response as is.
        ''' </summary>
        Public Function ValidateRoutingNumberAgainstList(request As ValidateRoutingNumberAgainstList.Request) As ValidateRoutingNumberAgainstList.Response Implements IEFTService.ValidateRoutingNumberAgainstList

            Return Execute(Of ValidateRoutingNumberAgainstList.Request, ValidateRoutingNumberAgainstList.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginValidateRoutingNumberAgainstList(request As ValidateRoutingNumberAgainstList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginValidateRoutingNumberAgainstList

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndValidateRoutingNumberAgainstList(e As IAsyncResult) As ValidateRoutingNumberAgainstList.Response Implements IEFTService.EndValidateRoutingNumberAgainstList

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Reflected name "LoadCustomerAndPaymentProfiles". SaveCustomerAndPaymentProfiles,
        ''' DeletePaymentProfile and SetDefaultToken below follow the identical forwarding.
        ''' </summary>
        Public Function LoadCustomerAndPaymentProfiles(request As LoadCustomerAndPaymentProfiles.Request) As LoadCustomerAndPaymentProfiles.Response Implements IEFTService.LoadCustomerAndPaymentProfiles

            Return Execute(Of LoadCustomerAndPaymentProfiles.Request, LoadCustomerAndPaymentProfiles.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginLoadCustomerAndPaymentProfiles(request As LoadCustomerAndPaymentProfiles.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginLoadCustomerAndPaymentProfiles

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndLoadCustomerAndPaymentProfiles(e As IAsyncResult) As LoadCustomerAndPaymentProfiles.Response Implements IEFTService.EndLoadCustomerAndPaymentProfiles

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Reflected name "SaveCustomerAndPaymentProfiles"; the proxy sends the request unchanged
        ''' and adds nothing to it.
        ''' </summary>
        Public Function SaveCustomerAndPaymentProfiles(request As SaveCustomerAndPaymentProfiles.Request) As SaveCustomerAndPaymentProfiles.Response Implements IEFTService.SaveCustomerAndPaymentProfiles

            Return Execute(Of SaveCustomerAndPaymentProfiles.Request, SaveCustomerAndPaymentProfiles.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginSaveCustomerAndPaymentProfiles(request As SaveCustomerAndPaymentProfiles.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginSaveCustomerAndPaymentProfiles

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndSaveCustomerAndPaymentProfiles(e As IAsyncResult) As SaveCustomerAndPaymentProfiles.Response Implements IEFTService.EndSaveCustomerAndPaymentProfiles

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Reflected name "DeletePaymentProfile". As in every synchronous method here, an exception
        ''' raised inside Execute reaches the caller, since nothing in this class catches it.
        ''' </summary>
        Public Function DeletePaymentProfile(request As DeletePaymentProfile.Request) As DeletePaymentProfile.Response Implements IEFTService.DeletePaymentProfile

            Return Execute(Of DeletePaymentProfile.Request, DeletePaymentProfile.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginDeletePaymentProfile(request As DeletePaymentProfile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginDeletePaymentProfile

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndDeletePaymentProfile(e As IAsyncResult) As DeletePaymentProfile.Response Implements IEFTService.EndDeletePaymentProfile

            Throw New NotImplementedException()

        End Function

        Public Function ProcessEFTReturn(request As ProcessEFTReturn.Request) As ProcessEFTReturn.Response Implements IEFTService.ProcessEFTReturn

            Return Execute(Of ProcessEFTReturn.Request, ProcessEFTReturn.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginProcessEFTReturn(request As ProcessEFTReturn.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginProcessEFTReturn

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndProcessEFTReturn(e As IAsyncResult) As ProcessEFTReturn.Response Implements IEFTService.EndProcessEFTReturn

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Reflected name "SetDefaultToken". SaveEFTToken further down is a separate operation with
        ''' its own message types.
        ''' </summary>
        Public Function SetDefaultToken(request As SetDefaultToken.Request) As SetDefaultToken.Response Implements IEFTService.SetDefaultToken

            Return Execute(Of SetDefaultToken.Request, SetDefaultToken.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginSetDefaultToken(request As SetDefaultToken.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginSetDefaultToken

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndSetDefaultToken(e As IAsyncResult) As SetDefaultToken.Response Implements IEFTService.EndSetDefaultToken

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Carries OperationContract from System.ServiceModel, as do TransferPaymentProfiles and
        ''' SaveEFTToken. It passes the literal "LoadTransferablePaymentProfiles", so the operation
        ''' name stays fixed if the method is renamed, and it has no Begin/End pair in this class.
        ''' </summary>
        <OperationContract>
        Public Function LoadTransferablePaymentProfiles(request As LoadTransferablePaymentProfiles.Request) As LoadTransferablePaymentProfiles.Response Implements IEFTService.LoadTransferablePaymentProfiles

            Return Execute(Of LoadTransferablePaymentProfiles.Request, LoadTransferablePaymentProfiles.Response)(request, "LoadTransferablePaymentProfiles")

        End Function

        ''' <summary>
        ''' Also passes a literal name and has no asynchronous pair. The text
        ''' "TransferPaymentProfiles" matches the method name, keeping it in line with the
        ''' reflection-based methods.
        ''' </summary>
        <OperationContract>
        Public Function TransferPaymentProfiles(request As TransferPaymentProfiles.Request) As TransferPaymentProfiles.Response Implements IEFTService.TransferPaymentProfiles


            Return Execute(Of TransferPaymentProfiles.Request, TransferPaymentProfiles.Response)(request, "TransferPaymentProfiles")

        End Function

        ''' <summary>
        ''' Uses reflection for its name, "SaveEFTToken", although its two neighbours use literals.
        ''' Unlike them, it has a Begin/End pair below.
        ''' </summary>
        <OperationContract>
        Public Function SaveEFTToken(request As SaveEFTToken.Request) As SaveEFTToken.Response Implements IEFTService.SaveEFTToken

            Return Execute(Of SaveEFTToken.Request, SaveEFTToken.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        ''' <summary>
        ''' Unlike the other Begin members, this one has no EditorBrowsable attribute, so
        ''' IntelliSense lists it, and no Shadows modifier. It still throws NotImplementedException
        ''' on any call.
        ''' </summary>
        Public Function BeginSaveEFTToken(request As SaveEFTToken.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEFTService.BeginSaveEFTToken

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Same as BeginSaveEFTToken: visible in IntelliSense, not marked Shadows, and throws when
        ''' called.
        ''' </summary>
        Public Function EndSaveEFTToken(e As IAsyncResult) As SaveEFTToken.Response Implements IEFTService.EndSaveEFTToken

            Throw New NotImplementedException()

        End Function
    End Class
End Namespace
