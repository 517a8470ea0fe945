Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ThirdPartyService
Imports Diamond.Common.Services.Messages.ThirdPartyService.ComparativeRater

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class ThirdPartyServiceProxy
        Inherits ProxyBase
        Implements IThirdPartyService

#Region "Public Methods"

        ''' <summary>
        ''' Every method here passes its request to the inherited Execute, with the request and
        ''' response types as type arguments and a string naming the operation. The reply from
        ''' Execute is returned as is, with nothing checked or changed in between.
        ''' </summary>
        Public Function TriggerOrders(ByVal request As TriggerOrders.Request) As TriggerOrders.Response Implements IThirdPartyService.TriggerOrders

            ' The operation name is read by Reflection on each call, so it always equals this
            ' method's own name. Renaming the method changes the string passed to Execute. The
            ' Implements binding to the interface member does not change with it.
            Return Execute(Of TriggerOrders.Request, TriggerOrders.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' The parameter here has no ByVal keyword, unlike TriggerOrders above. ByVal is the
        ''' default in Visual Basic, so both forms pass the request the same way.
        ''' </summary>
        Public Function LoadMVRDriverInformation(request As LoadMVRDriverInformation.Request) As LoadMVRDriverInformation.Response Implements IThirdPartyService.LoadMVRDriverInformation

            ' At run time GetCurrentMethod.Name gives "LoadMVRDriverInformation". That is the bare
            ' member name, with no class name or parameter list, and it is the operation string
            ' Execute receives.
            Return Execute(Of LoadMVRDriverInformation.Request, LoadMVRDriverInformation.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' The Implements clause binds this method to IThirdPartyService.GetESign. A caller that
        ''' holds only an interface reference reaches this body through that clause, not through the
        ''' names matching.
        ''' </summary>
        Public Function GetESign(request As GetESign.Request) As GetESign.Response Implements IThirdPartyService.GetESign

            ' The first type argument matches the parameter type and the second matches the
            ' declared return type, so both sides of this call come from the same GetESign group.
            Return Execute(Of GetESign.Request, GetESign.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Orders an inspection.
        ''' </summary>
        ''' <param name="request">The request.</param>
        ''' <returns>The response.</returns>
        Public Function OrderInsuranceRiskServicesInspection(request As OrderInsuranceRiskServicesInspection.Request) As OrderInsuranceRiskServicesInspection.Response Implements IThirdPartyService.OrderInsuranceRiskServicesInspection

            ' The string sent here is the full member name "OrderInsuranceRiskServicesInspection",
            ' read at run time.
            Return Execute(Of OrderInsuranceRiskServicesInspection.Request, OrderInsuranceRiskServicesInspection.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' No Try block wraps the call, so any exception raised inside Execute passes straight out
        ''' to the caller of OrderEagleEyeScore. A request of Nothing is not stopped here either; it
        ''' reaches Execute as given.
        ''' </summary>
        Public Function OrderEagleEyeScore(request As OrderEagleEyeScore.Request) As OrderEagleEyeScore.Response Implements IThirdPartyService.OrderEagleEyeScore

            ' The operation name sent is "OrderEagleEyeScore".
            Return Execute(Of OrderEagleEyeScore.Request, OrderEagleEyeScore.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' LoadEagleEyeTransmissions and OrderEagleEyeScore share a prefix but are separate
        ''' operations. Each has its own Request and Response types and sends its own name, here
        ''' "LoadEagleEyeTransmissions".
        ''' </summary>
        Public Function LoadEagleEyeTransmissions(request As LoadEagleEyeTransmissions.Request) As LoadEagleEyeTransmissions.Response Implements IThirdPartyService.LoadEagleEyeTransmissions

            ' This operation has no Begin/End pair in this class, so the synchronous call is its
            ' only entry point.
            Return Execute(Of LoadEagleEyeTransmissions.Request, LoadEagleEyeTransmissions.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

#Region " CCC "

        ''' <summary>
        ''' The four methods from here to SaveCCCTransmission each send a different operation name,
        ''' for example "ProcessCCCBusinessEvent" here. None of the four has a Begin/End pair.
        ''' </summary>
        Public Function ProcessCCCBusinessEvent(ByVal request As ProcessCCCBusinessEvent.Request) As ProcessCCCBusinessEvent.Response Implements IThirdPartyService.ProcessCCCBusinessEvent

            ' ProcessCCCBusinessEvent is declared ByVal explicitly. That has the same effect as
            ' the unmarked parameters elsewhere in this class.
            Return Execute(Of ProcessCCCBusinessEvent.Request, ProcessCCCBusinessEvent.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' The operation name sent is "ProcessCCCDocumentsImages", spelled exactly as the method.
        ''' </summary>
        Public Function ProcessCCCDocumentsImages(ByVal request As ProcessCCCDocumentsImages.Request) As ProcessCCCDocumentsImages.Response Implements IThirdPartyService.ProcessCCCDocumentsImages

            ' If this method were renamed, the name sent here would change with it, while the
            ' Implements target would stay IThirdPartyService.ProcessCCCDocumentsImages.
            Return Execute(Of ProcessCCCDocumentsImages.Request, ProcessCCCDocumentsImages.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Sends "ProcessCCCEstimate", using the ProcessCCCEstimate Request and Response pair.
        ''' </summary>
        Public Function ProcessCCCEstimate(ByVal request As ProcessCCCEstimate.Request) As ProcessCCCEstimate.Response Implements IThirdPartyService.ProcessCCCEstimate

            ' For the name to stay "ProcessCCCEstimate", GetCurrentMethod has to be called inside
            ' this body. Moving the call into a shared helper would send the helper's name
            ' instead.
            Return Execute(Of ProcessCCCEstimate.Request, ProcessCCCEstimate.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' SaveCCCTransmission is the last CCC call outside the nested Account region. Its
        ''' operation name is "SaveCCCTransmission".
        ''' </summary>
        Public Function SaveCCCTransmission(ByVal request As SaveCCCTransmission.Request) As SaveCCCTransmission.Response Implements IThirdPartyService.SaveCCCTransmission

            ' The reply object from Execute goes back to the caller unchanged.
            Return Execute(Of SaveCCCTransmission.Request, SaveCCCTransmission.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

#Region " Account "

        ''' <summary>
        ''' The Account region sits inside the CCC region. Unlike the four calls above it, each
        ''' Account operation comes with a Begin/End pair that is also bound to IThirdPartyService.
        ''' </summary>
        Public Function LoadAccountList(request As LoadAccountList.Request) As LoadAccountList.Response Implements IThirdPartyService.LoadAccountList

            ' Unlike most methods in this class, the operation name is written out here rather
            ' than read by Reflection. Renaming this method leaves "LoadAccountList" unchanged, so
            ' the string and the method name have to be kept in step by hand.
            Return Execute(Of LoadAccountList.Request, LoadAccountList.Response)(request, "LoadAccountList")

        End Function
        ''' <summary>
        ''' This attribute only hides the member from editor member lists such as IntelliSense. The
        ''' member is still public and callable. It has to exist because IThirdPartyService declares
        ''' the Begin/End pair alongside the synchronous call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadAccountList(request As LoadAccountList.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginLoadAccountList

            Throw New NotImplementedException

        End Function
        ''' <summary>
        ''' EndLoadAccountList takes the IAsyncResult type that BeginLoadAccountList is declared to
        ''' return. It is declared to return LoadAccountList.Response, the same type the synchronous
        ''' LoadAccountList gives back.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadAccountList(e As System.IAsyncResult) As LoadAccountList.Response Implements IThirdPartyService.EndLoadAccountList

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' SaveAccount is the one member of the SaveAccount trio that calls Execute.
        ''' BeginSaveAccount and EndSaveAccount below do not.
        ''' </summary>
        Public Function SaveAccount(request As SaveAccount.Request) As SaveAccount.Response Implements IThirdPartyService.SaveAccount

            ' The operation name is a literal, as in LoadAccountList, so "SaveAccount" does not
            ' follow a rename of the method.
            Return Execute(Of SaveAccount.Request, SaveAccount.Response)(request, "SaveAccount")

        End Function
        ''' <summary>
        ''' The [object] parameter is written in brackets because Object is a Visual Basic keyword.
        ''' The brackets turn it into an ordinary identifier.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSaveAccount(request As SaveAccount.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginSaveAccount

            Throw New NotImplementedException

        End Function
        ''' <summary>
        ''' EndSaveAccount mirrors EndLoadAccountList: an IAsyncResult goes in, and the Response
        ''' type of the synchronous call comes out.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveAccount(e As System.IAsyncResult) As SaveAccount.Response Implements IThirdPartyService.EndSaveAccount

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' LoadAccountList, SaveAccount and DeleteAccount are the only operations here that pass a
        ''' literal name. Every other synchronous call reads its name by Reflection.
        ''' </summary>
        Public Function DeleteAccount(request As DeleteAccount.Request) As DeleteAccount.Response Implements IThirdPartyService.DeleteAccount

            ' The operation name is a literal, as in LoadAccountList, so "DeleteAccount" does not
            ' follow a rename of the method.
            Return Execute(Of DeleteAccount.Request, DeleteAccount.Response)(request, "DeleteAccount")

        End Function
        ''' <summary>
        ''' The signatures here spell System.AsyncCallback and System.IAsyncResult in full. The
        ''' Comparative Rater pairs write AsyncCallback and IAsyncResult without the prefix, and
        ''' both spellings name the same System types.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginDeleteAccount(request As DeleteAccount.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginDeleteAccount

            Throw New NotImplementedException

        End Function
        ''' <summary>
        ''' EndDeleteAccount is declared to return DeleteAccount.Response, matching DeleteAccount
        ''' above.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndDeleteAccount(e As System.IAsyncResult) As DeleteAccount.Response Implements IThirdPartyService.EndDeleteAccount

            Throw New NotImplementedException

        End Function

#End Region

#End Region

#Region " Insight "

#Region " Auto Rating "

#Region " Comparative Rater "

        ''' <summary>
        ''' LoginFailure and the operations down to GenerateRequestXML sit in the Comparative Rater
        ''' region, nested inside Auto Rating and Insight. Regions only fold code in the editor and
        ''' change nothing at run time.
        ''' </summary>
        Public Function LoginFailure(request As LoginFailure.Request) As LoginFailure.Response Implements IThirdPartyService.LoginFailure

            ' The request is sent through the same synchronous Execute path as every other
            ' operation. Only the Begin/End members below differ from the plain calls.
            Return Execute(Of LoginFailure.Request, LoginFailure.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' These Begin/End members carry no EditorBrowsable attribute, so unlike the Account and
        ''' Copart pairs they still show up in editor member lists.
        ''' </summary>
        Public Function BeginLoginFailure(request As LoginFailure.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoginFailure

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' The parameter e is typed as IAsyncResult, the type BeginLoginFailure returns. The result
        ''' type is LoginFailure.Response, the same as the synchronous LoginFailure.
        ''' </summary>
        Public Function EndLoginFailure(e As IAsyncResult) As LoginFailure.Response Implements IThirdPartyService.EndLoginFailure

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' SubmitAndRate and SubmitRateAndIssue are separate operations. They send different names,
        ''' "SubmitAndRate" and "SubmitRateAndIssue", and use different message types.
        ''' </summary>
        Public Function SubmitAndRate(request As SubmitAndRate.Request) As SubmitAndRate.Response Implements IThirdPartyService.SubmitAndRate

            ' The operation name sent is "SubmitAndRate".
            Return Execute(Of SubmitAndRate.Request, SubmitAndRate.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' BeginSubmitAndRate takes the same SubmitAndRate.Request as the synchronous call, plus a
        ''' callback and a state object, and is declared to return IAsyncResult.
        ''' </summary>
        Public Function BeginSubmitAndRate(request As SubmitAndRate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginSubmitAndRate

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' The declared return type is SubmitAndRate.Response, the type SubmitAndRate returns.
        ''' </summary>
        Public Function EndSubmitAndRate(e As IAsyncResult) As SubmitAndRate.Response Implements IThirdPartyService.EndSubmitAndRate

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' SubmitRateAndIssue follows the same shape as SubmitAndRate: a synchronous call plus a
        ''' visible Begin/End pair.
        ''' </summary>
        Public Function SubmitRateAndIssue(request As SubmitRateAndIssue.Request) As SubmitRateAndIssue.Response Implements IThirdPartyService.SubmitRateAndIssue

            ' The operation name sent is "SubmitRateAndIssue".
            Return Execute(Of SubmitRateAndIssue.Request, SubmitRateAndIssue.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' These parameters line up with SubmitRateAndIssue's request, followed by the callback and
        ''' state arguments that IThirdPartyService declares for its Begin members.
        ''' </summary>
        Public Function BeginSubmitRateAndIssue(request As SubmitRateAndIssue.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginSubmitRateAndIssue

            Throw New NotImplementedException()

        End Function

        Public Function EndSubmitRateAndIssue(e As IAsyncResult) As SubmitRateAndIssue.Response Implements IThirdPartyService.EndSubmitRateAndIssue

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' The operation name sent is "VehicleInformationLookup", taken from this method at the
        ''' moment it runs.
        ''' </summary>
        Public Function VehicleInformationLookup(request As VehicleInformationLookup.Request) As VehicleInformationLookup.Response Implements IThirdPartyService.VehicleInformationLookup

            ' GetCurrentMethod performs a reflection lookup on every call. The three Account
            ' methods send literals and skip that lookup.
            Return Execute(Of VehicleInformationLookup.Request, VehicleInformationLookup.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' BeginVehicleInformationLookup is bound to
        ''' IThirdPartyService.BeginVehicleInformationLookup by its Implements clause, not by its
        ''' name.
        ''' </summary>
        Public Function BeginVehicleInformationLookup(request As VehicleInformationLookup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginVehicleInformationLookup

            Throw New NotImplementedException()

        End Function

        Public Function EndVehicleInformationLookup(e As IAsyncResult) As VehicleInformationLookup.Response Implements IThirdPartyService.EndVehicleInformationLookup

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' GenerateStaticData and CopartGetStaticData further down are distinct operations, each
        ''' with its own name and message types.
        ''' </summary>
        Public Function GenerateStaticData(request As GenerateStaticData.Request) As GenerateStaticData.Response Implements IThirdPartyService.GenerateStaticData

            ' The operation name sent is "GenerateStaticData".
            Return Execute(Of GenerateStaticData.Request, GenerateStaticData.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        Public Function BeginGenerateStaticData(request As GenerateStaticData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGenerateStaticData

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' EndGenerateStaticData is declared to return GenerateStaticData.Response, matching the
        ''' synchronous call.
        ''' </summary>
        Public Function EndGenerateStaticData(e As IAsyncResult) As GenerateStaticData.Response Implements IThirdPartyService.EndGenerateStaticData

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' TranslateToString, TranslateToImage and GenerateRequestXML have no Begin/End
        ''' counterparts in this class. Only the synchronous form is offered for them.
        ''' </summary>
        Public Function TranslateToString(request As TranslateToString.Request) As TranslateToString.Response Implements IThirdPartyService.TranslateToString

            ' Sends "TranslateToString" with the TranslateToString Request and Response types.
            Return Execute(Of TranslateToString.Request, TranslateToString.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' TranslateToImage has its own message types, separate from TranslateToString, even though
        ''' the two names differ only in their last word.
        ''' </summary>
        Public Function TranslateToImage(request As TranslateToImage.Request) As TranslateToImage.Response Implements IThirdPartyService.TranslateToImage

            ' The operation name sent is "TranslateToImage".
            Return Execute(Of TranslateToImage.Request, TranslateToImage.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' GenerateRequestXML is the last call in the Comparative Rater region. Its operation name
        ''' is "GenerateRequestXML".
        ''' </summary>
        Public Function GenerateRequestXML(request As GenerateRequestXML.Request) As GenerateRequestXML.Response Implements IThirdPartyService.GenerateRequestXML

            ' As elsewhere, the result of Execute is returned directly, with no local variable in
            ' between.
            Return Execute(Of GenerateRequestXML.Request, GenerateRequestXML.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

#End Region

#End Region

#End Region

        ''' <summary>
        ''' VerifyInsurance sits after the Insight region and outside it, next to its hidden
        ''' Begin/End pair.
        ''' </summary>
        Public Function VerifyInsurance(request As InsuranceVerification.Request) As InsuranceVerification.Response Implements IThirdPartyService.VerifyInsurance

            ' The name passed to Execute is this method's name, "VerifyInsurance", not
            ' "InsuranceVerification", the name the request and response types are grouped under.
            Return Execute(Of InsuranceVerification.Request, InsuranceVerification.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        ''' <summary>
        ''' BeginVerifyInsurance and EndVerifyInsurance use InsuranceVerification.Request and
        ''' InsuranceVerification.Response, the same message types as VerifyInsurance.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginVerifyInsurance(request As InsuranceVerification.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginVerifyInsurance

            Throw New NotImplementedException

        End Function
        ''' <summary>
        ''' EndVerifyInsurance takes the IAsyncResult type that BeginVerifyInsurance is declared to
        ''' return.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndVerifyInsurance(e As System.IAsyncResult) As InsuranceVerification.Response Implements IThirdPartyService.EndVerifyInsurance

            Throw New NotImplementedException

        End Function

#Region " ALI "

        ''' <summary>
        ''' The ALI operations have no Begin/End counterparts in this class. Each is only a
        ''' synchronous call through Execute.
        ''' </summary>
        Public Function ProcessALI(request As ProcessALI.Request) As ProcessALI.Response Implements IThirdPartyService.ProcessALI

            ' The operation name sent is "ProcessALI".
            Return Execute(Of ProcessALI.Request, ProcessALI.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' LoadInsightXMLs sits in the ALI region even though its name mentions Insight. The region
        ''' does not affect what it does, and the name it sends is "LoadInsightXMLs".
        ''' </summary>
        Public Function LoadInsightXMLs(request As LoadInsightXMLs.Request) As LoadInsightXMLs.Response Implements IThirdPartyService.LoadInsightXMLs

            ' This call has no parameters beyond the request, so everything the operation needs
            ' has to travel inside LoadInsightXMLs.Request.
            Return Execute(Of LoadInsightXMLs.Request, LoadInsightXMLs.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' UpdateALIMatchCodes sends "UpdateALIMatchCodes" and uses its own Request and Response
        ''' types.
        ''' </summary>
        Public Function UpdateALIMatchCodes(request As UpdateALIMatchCodes.Request) As UpdateALIMatchCodes.Response Implements IThirdPartyService.UpdateALIMatchCodes

            Return Execute(Of UpdateALIMatchCodes.Request, UpdateALIMatchCodes.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

#End Region

#Region " Copart "

        ''' <summary>
        ''' Each Copart operation pairs a synchronous call with a Begin/End pair hidden from editor
        ''' lists. Only the synchronous method reaches Execute.
        ''' </summary>
        Public Function CopartProcessLotUpdates(request As CopartProcessLotUpdates.Request) As CopartProcessLotUpdates.Response Implements IThirdPartyService.CopartProcessLotUpdates

            ' The operation name sent is "CopartProcessLotUpdates", the full member name including
            ' its prefix.
            Return Execute(Of CopartProcessLotUpdates.Request, CopartProcessLotUpdates.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        ''' <summary>
        ''' EditorBrowsableState.Never hides this member from member lists only when it is used from
        ''' another assembly. Inside the same project it may still be listed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginCopartProcessLotUpdates(request As CopartProcessLotUpdates.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginCopartProcessLotUpdates

            Throw New NotImplementedException

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndCopartProcessLotUpdates(e As System.IAsyncResult) As CopartProcessLotUpdates.Response Implements IThirdPartyService.EndCopartProcessLotUpdates

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' CopartCancelAPS2Assignment, CopartUpdateAPS2Assignment and CopartAddAPS2Assignment each
        ''' send their own name. They are three separate operations, not one call with a mode flag.
        ''' </summary>
        Public Function CopartCancelAPS2Assignment(request As CopartCancelAPS2Assignment.Request) As CopartCancelAPS2Assignment.Response Implements IThirdPartyService.CopartCancelAPS2Assignment

            ' The operation name sent is "CopartCancelAPS2Assignment".
            Return Execute(Of CopartCancelAPS2Assignment.Request, CopartCancelAPS2Assignment.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginCopartCancelAPS2Assignment(request As CopartCancelAPS2Assignment.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginCopartCancelAPS2Assignment

            Throw New NotImplementedException

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndCopartCancelAPS2Assignment(e As System.IAsyncResult) As CopartCancelAPS2Assignment.Response Implements IThirdPartyService.EndCopartCancelAPS2Assignment

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Sends "CopartUpdateAPS2Assignment" with its own message types.
        ''' </summary>
        Public Function CopartUpdateAPS2Assignment(request As CopartUpdateAPS2Assignment.Request) As CopartUpdateAPS2Assignment.Response Implements IThirdPartyService.CopartUpdateAPS2Assignment

            Return Execute(Of CopartUpdateAPS2Assignment.Request, CopartUpdateAPS2Assignment.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        ''' <summary>
        ''' The Begin signature keeps the same order as the others in this class: request, then
        ''' callback, then state object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginCopartUpdateAPS2Assignment(request As CopartUpdateAPS2Assignment.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginCopartUpdateAPS2Assignment

            Throw New NotImplementedException

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndCopartUpdateAPS2Assignment(e As System.IAsyncResult) As CopartUpdateAPS2Assignment.Response Implements IThirdPartyService.EndCopartUpdateAPS2Assignment

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Sends "CopartAddAPS2Assignment" with its own Request and Response pair.
        ''' </summary>
        Public Function CopartAddAPS2Assignment(request As CopartAddAPS2Assignment.Request) As CopartAddAPS2Assignment.Response Implements IThirdPartyService.CopartAddAPS2Assignment

            Return Execute(Of CopartAddAPS2Assignment.Request, CopartAddAPS2Assignment.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        ''' <summary>
        ''' BeginCopartAddAPS2Assignment is declared to return System.IAsyncResult, the type
        ''' EndCopartAddAPS2Assignment takes.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginCopartAddAPS2Assignment(request As CopartAddAPS2Assignment.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginCopartAddAPS2Assignment

            Throw New NotImplementedException

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndCopartAddAPS2Assignment(e As System.IAsyncResult) As CopartAddAPS2Assignment.Response Implements IThirdPartyService.EndCopartAddAPS2Assignment

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' The operation name sent is "CopartGetMakeCode".
        ''' </summary>
        Public Function CopartGetMakeCode(request As CopartGetMakeCode.Request) As CopartGetMakeCode.Response Implements IThirdPartyService.CopartGetMakeCode

            Return Execute(Of CopartGetMakeCode.Request, CopartGetMakeCode.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginCopartGetMakeCode(request As CopartGetMakeCode.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginCopartGetMakeCode

            Throw New NotImplementedException

        End Function
        ''' <summary>
        ''' EndCopartGetMakeCode is declared to return CopartGetMakeCode.Response, the same type as
        ''' the synchronous call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndCopartGetMakeCode(e As System.IAsyncResult) As CopartGetMakeCode.Response Implements IThirdPartyService.EndCopartGetMakeCode

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' CopartGetStaticData sends "CopartGetStaticData", a different name from
        ''' GenerateStaticData in the Comparative Rater region.
        ''' </summary>
        Public Function CopartGetStaticData(request As CopartGetStaticData.Request) As CopartGetStaticData.Response Implements IThirdPartyService.CopartGetStaticData

            Return Execute(Of CopartGetStaticData.Request, CopartGetStaticData.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginCopartGetStaticData(request As CopartGetStaticData.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginCopartGetStaticData

            Throw New NotImplementedException

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndCopartGetStaticData(e As System.IAsyncResult) As CopartGetStaticData.Response Implements IThirdPartyService.EndCopartGetStaticData

            Throw New NotImplementedException

        End Function

#End Region

#Region " IAA "

        ''' <summary>
        ''' The IAA operations follow the same pattern as Copart: a synchronous call through
        ''' Execute, plus a Begin/End pair hidden from editor lists.
        ''' </summary>
        Public Function IAASalvageAssignment(request As IAASalvageAssignment.Request) As IAASalvageAssignment.Response Implements IThirdPartyService.IAASalvageAssignment

            ' The operation name sent is "IAASalvageAssignment".
            Return Execute(Of IAASalvageAssignment.Request, IAASalvageAssignment.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        ''' <summary>
        ''' The EditorBrowsable attribute on this Begin member does not change how it is bound to
        ''' IThirdPartyService.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginIAASalvageAssignment(request As IAASalvageAssignment.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginIAASalvageAssignment

            Throw New NotImplementedException

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndIAASalvageAssignment(e As System.IAsyncResult) As IAASalvageAssignment.Response Implements IThirdPartyService.EndIAASalvageAssignment

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' ProcessIAALifeCycleUpdate sends "ProcessIAALifeCycleUpdate" with its own message types.
        ''' </summary>
        Public Function ProcessIAALifeCycleUpdate(request As ProcessIAALifeCycleUpdate.Request) As ProcessIAALifeCycleUpdate.Response Implements IThirdPartyService.ProcessIAALifeCycleUpdate

            Return Execute(Of ProcessIAALifeCycleUpdate.Request, ProcessIAALifeCycleUpdate.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        ''' <summary>
        ''' BeginProcessIAALifeCycleUpdate takes the same Request type as the synchronous method.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginProcessIAALifeCycleUpdate(request As ProcessIAALifeCycleUpdate.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IThirdPartyService.BeginProcessIAALifeCycleUpdate

            Throw New NotImplementedException

        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndProcessIAALifeCycleUpdate(e As System.IAsyncResult) As ProcessIAALifeCycleUpdate.Response Implements IThirdPartyService.EndProcessIAALifeCycleUpdate

            Throw New NotImplementedException

        End Function

#End Region

#Region " Pitney Bowes "

        ''' <summary>
        ''' Only the synchronous form exists for address verification. The name
        ''' "PitneyBowesVerifyAddress" passed to Execute comes from this method's own name.
        ''' </summary>
        Public Function PitneyBowesVerifyAddress(request As PitneyBowesVerifyAddress.Request) As PitneyBowesVerifyAddress.Response Implements IThirdPartyService.PitneyBowesVerifyAddress

            ' The reply for an address check comes back as PitneyBowesVerifyAddress.Response,
            ' exactly as Execute produced it.
            Return Execute(Of PitneyBowesVerifyAddress.Request, PitneyBowesVerifyAddress.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

#End Region

#Region " Repair Desktop "

        ''' <summary>
        ''' The integration token operations are plain synchronous calls. What the response holds is
        ''' whatever Execute returns for this operation name.
        ''' </summary>
        Public Function CreateIntegrationToken(request As CreateIntegrationToken.Request) As CreateIntegrationToken.Response Implements IThirdPartyService.CreateIntegrationToken

            ' The operation name sent is "CreateIntegrationToken".
            Return Execute(Of CreateIntegrationToken.Request, CreateIntegrationToken.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' LoadIntegrationToken is a separate operation from CreateIntegrationToken. It sends
        ''' "LoadIntegrationToken" with its own Request and Response types.
        ''' </summary>
        Public Function LoadIntegrationToken(request As LoadIntegrationToken.Request) As LoadIntegrationToken.Response Implements IThirdPartyService.LoadIntegrationToken

            ' No value from CreateIntegrationToken is cached or shared here, so each call reaches
            ' Execute with only what its request carries.
            Return Execute(Of LoadIntegrationToken.Request, LoadIntegrationToken.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

#End Region

#Region " Mitchell "

        ''' <summary>
        ''' Only the synchronous form exists here. Renaming this method changes the operation name
        ''' passed to Execute.
        ''' </summary>
        Public Function MitchellAppraisalSendAssignment(request As MitchellAppraisalSendAssignment.Request) As MitchellAppraisalSendAssignment.Response Implements IThirdPartyService.MitchellAppraisalSendAssignment

            ' The operation name sent is "MitchellAppraisalSendAssignment", and the reply is
            ' MitchellAppraisalSendAssignment.Response.
            Return Execute(Of MitchellAppraisalSendAssignment.Request, MitchellAppraisalSendAssignment.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

#End Region

#End Region

    End Class
End Namespace
