Option Strict Off
Option Explicit On

Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData
Imports Diamond.Common.Services.Messages.ThirdPartyService.UpdateAndProduceRCPOSImports
Imports Diamond.Common.Services.Messages.ThirdPartyService.PitneyBowes.GeoTaxLookup
Imports Diamond.Common.Services.Messages.ThirdPartyService.PitneyBowes.LoadTaxCodeKYByDate
Imports Diamond.Common.Services.Messages.ThirdPartyService.KYTaxHistoricalImport
Imports Diamond.Common.Services.Messages.ThirdPartyService.OrderLexisNexisComprehensiveADL
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadLexisNexisTransmissions
Imports Diamond.Common.Services.Messages.ThirdPartyService.ACD.AutoLink.AppraisalAssignment
Imports Diamond.Common.Services.Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEcho
Imports Diamond.Common.Services.Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAttachment
Imports Diamond.Common.Services.Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAppraiserData
Imports Diamond.Common.Services.Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEstimate
Imports Diamond.Common.Services.Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderInteractive
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadSambaSafetyTransmissions
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadSambaSafetyPasswords
Imports Diamond.Common.Services.Messages.ThirdPartyService.SambaSafety.ADRConnect.ChangePassword
Imports Diamond.Common.Services.Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderLicenseDiscovery
Imports Diamond.Common.Services.Messages.ThirdPartyService.BuildSEPURL
Imports Diamond.Common.Services.Messages.ThirdPartyService.OrderE2Value
Imports Diamond.Common.Services.Messages.ThirdPartyService.TigerRiskCatQuote
Imports Diamond.Common.Services.Messages.ThirdPartyService.OrderCarfaxTBC
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadCarfaxTransmissions
Imports Diamond.Common.Services.Messages.ThirdPartyService.OrderRedMountain
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadRedMountainTransmissions
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessRedMountainVehicleHistory
Imports Diamond.Common.Services.Messages.ThirdPartyService.XactwareImportAssignment
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessXactwareCustomDocumentExport
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessXactwareEstimateExport
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessXactwareStatusExport
Imports Diamond.Common.Services.Messages.ThirdPartyService.XactwareAdjusterUpdate
Imports Diamond.Common.Services.Messages.ThirdPartyService.XactwareCancelAssignment
Imports Diamond.Common.Services.Messages.ThirdPartyService.XactwareScreenDataLoad
Imports Diamond.Common.Services.Messages.ThirdPartyService.XactwareSaveAssignment
Imports Diamond.Common.Services.Messages.ThirdPartyService.XactwareSaveClaimDetail

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class ThirdPartyServiceProxy
        Inherits ProxyBase
        Implements Diamond.Common.Services.Interfaces.IThirdPartyService

        ''' <summary>
        ''' Get ISO Risk Check point of sale screen data
        ''' </summary>
        Public Function LoadISORiskCheckPointOfSaleScreenData(ByVal request As Messages.ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData.Request) As Messages.ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData.Response Implements Interfaces.IThirdPartyService.LoadISORiskCheckPointOfSaleScreenData
            ' Every method passes the name of the method it is running in, read through
            ' reflection, as the operation name. Renaming a method therefore renames the operation
            ' it calls; this one sends "LoadISORiskCheckPointOfSaleScreenData". The name comes
            ' from the class method, not from the Implements clause, so a method whose name drifts
            ' from its interface member would send the method's name.
            Return Execute(Of Messages.ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData.Request, Messages.ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never hides this Begin member from IntelliSense member lists in
        ''' editors that honour the attribute, while it still satisfies the Implements clause; the
        ''' synchronous LoadISORiskCheckPointOfSaleScreenData above is the member that reaches
        ''' Execute.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadISORiskCheckPointOfSaleScreenData(ByVal request As Messages.ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginLoadISORiskCheckPointOfSaleScreenData
            ' The body throws before anything else runs, so no request is sent and the callback
            ' passed in is never invoked; a caller wanting this operation has to use the
            ' synchronous method.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End member pairs with the Begin above; its return type has to be the same
        ''' LoadISORiskCheckPointOfSaleScreenData.Response as the synchronous method for the
        ''' Implements clause to bind to the interface member.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadISORiskCheckPointOfSaleScreenData(ByVal e As IAsyncResult) As Messages.ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData.Response Implements Interfaces.IThirdPartyService.EndLoadISORiskCheckPointOfSaleScreenData
            ' The IAsyncResult argument is never read, so whatever object is passed in, the caller
            ' gets this exception and no response.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Update ISO Risk Check point of sale screen data
        ''' </summary>
        Public Function UpdateAndProduceRCPOSImports(ByVal request As Messages.ThirdPartyService.UpdateAndProduceRCPOSImports.Request) As Messages.ThirdPartyService.UpdateAndProduceRCPOSImports.Response Implements Interfaces.IThirdPartyService.UpdateAndProduceRCPOSImports
            ' The summary speaks of an update, but the operation name sent is
            ' "UpdateAndProduceRCPOSImports", taken from the method name.
            Return Execute(Of Messages.ThirdPartyService.UpdateAndProduceRCPOSImports.Request, Messages.ThirdPartyService.UpdateAndProduceRCPOSImports.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Each Begin member takes the request, an AsyncCallback and a state object; the state
        ''' parameter is written [object] because Object is a reserved word in Visual Basic and
        ''' needs brackets to serve as a name.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdateAndProduceRCPOSImports(ByVal request As Messages.ThirdPartyService.UpdateAndProduceRCPOSImports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginUpdateAndProduceRCPOSImports
            ' No request leaves this method; it throws at once, so the RCPOS update runs only
            ' through the synchronous UpdateAndProduceRCPOSImports.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden from member lists like its Begin partner; it exists so the class implements every
        ''' member of IThirdPartyService, which an Implements clause requires.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUpdateAndProduceRCPOSImports(ByVal e As IAsyncResult) As Messages.ThirdPartyService.UpdateAndProduceRCPOSImports.Response Implements Interfaces.IThirdPartyService.EndUpdateAndProduceRCPOSImports
            ' This throws without touching e, so any pairing of Begin and End calls fails at the
            ' Begin step first.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Several imported namespaces each hold types named Request and Response, so these types
        ''' are written with their namespace. A bare Request or Response would be ambiguous.
        ''' </summary>
        Public Function GeoTaxLookup(ByVal request As Messages.ThirdPartyService.PitneyBowes.GeoTaxLookup.Request) As Messages.ThirdPartyService.PitneyBowes.GeoTaxLookup.Response Implements Interfaces.IThirdPartyService.GeoTaxLookup
            ' The first type argument must match the parameter type and the second the declared
            ' return type. With Option Strict Off, an implicit narrowing conversion to the return
            ' type is allowed, so a mismatched second argument is not always caught at compile
            ' time.
            Return Execute(Of Messages.ThirdPartyService.PitneyBowes.GeoTaxLookup.Request, Messages.ThirdPartyService.PitneyBowes.GeoTaxLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This method's message types sit under the PitneyBowes namespace, while those of
        ''' KYTaxHistoricalImport below do not. The name sent is "LoadTaxCodeKYByDate" in either
        ''' case.
        ''' </summary>
        Public Function LoadTaxCodeKYByDate(ByVal request As Messages.ThirdPartyService.PitneyBowes.LoadTaxCodeKYByDate.Request) As Messages.ThirdPartyService.PitneyBowes.LoadTaxCodeKYByDate.Response Implements Interfaces.IThirdPartyService.LoadTaxCodeKYByDate
            ' The type arguments name the PitneyBowes.LoadTaxCodeKYByDate pair, both brought in by
            ' the imports; writing them in full keeps them apart from the other imported Request
            ' and Response types.
            Return Execute(Of Messages.ThirdPartyService.PitneyBowes.LoadTaxCodeKYByDate.Request, Messages.ThirdPartyService.PitneyBowes.LoadTaxCodeKYByDate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The message types here come from the KYTaxHistoricalImport namespace directly under
        ''' ThirdPartyService, with no PitneyBowes segment, and this operation also gets a Begin and
        ''' End pair below that LoadTaxCodeKYByDate does not.
        ''' </summary>
        Public Function KYTaxHistoricalImport(ByVal request As Messages.ThirdPartyService.KYTaxHistoricalImport.Request) As Messages.ThirdPartyService.KYTaxHistoricalImport.Response Implements Interfaces.IThirdPartyService.KYTaxHistoricalImport
            ' The call spans three lines through implicit continuation after the open parenthesis
            ' and commas. Its arguments match the single-line form used elsewhere.
            Return Execute(Of Messages.ThirdPartyService.KYTaxHistoricalImport.Request,
                       Messages.ThirdPartyService.KYTaxHistoricalImport.Response)(request,
                       System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense; the parameter list must match the interface member's Begin
        ''' signature exactly, including the request type from the KYTaxHistoricalImport namespace.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginKYTaxHistoricalImport(ByVal request As Messages.ThirdPartyService.KYTaxHistoricalImport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginKYTaxHistoricalImport
            ' Throws immediately, so the import never starts through this path and no IAsyncResult
            ' is handed back.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End return type repeats the synchronous method's KYTaxHistoricalImport.Response so
        ''' the interface member binds.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndKYTaxHistoricalImport(ByVal e As IAsyncResult) As Messages.ThirdPartyService.KYTaxHistoricalImport.Response Implements Interfaces.IThirdPartyService.EndKYTaxHistoricalImport
            ' Throws whatever IAsyncResult is given, including Nothing.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Create LexisNexis comprehensive ADL request
        ''' </summary>
        ''' <param name="request">Model containing the data necessary to retrieve an LexisNexis comprehensive ADL request.</param>
        Public Function OrderLexisNexisComprehensiveADL(ByVal request As Messages.ThirdPartyService.OrderLexisNexisComprehensiveADL.Request) As Messages.ThirdPartyService.OrderLexisNexisComprehensiveADL.Response Implements Interfaces.IThirdPartyService.OrderLexisNexisComprehensiveADL
            ' The name sent is "OrderLexisNexisComprehensiveADL", which must equal the remote
            ' operation name.
            Return Execute(Of Messages.ThirdPartyService.OrderLexisNexisComprehensiveADL.Request, Messages.ThirdPartyService.OrderLexisNexisComprehensiveADL.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the comprehensive ADL order; a caller using the async interface
        ''' shape gets the exception below instead of a request being sent.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginOrderLexisNexisComprehensiveADL(ByVal request As Messages.ThirdPartyService.OrderLexisNexisComprehensiveADL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginOrderLexisNexisComprehensiveADL
            ' No LexisNexis order is placed from here; only the synchronous
            ' OrderLexisNexisComprehensiveADL passes the request to Execute.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End member's return type must stay OrderLexisNexisComprehensiveADL.Response,
        ''' matching both the interface member and the synchronous method.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndOrderLexisNexisComprehensiveADL(ByVal e As IAsyncResult) As Messages.ThirdPartyService.OrderLexisNexisComprehensiveADL.Response Implements Interfaces.IThirdPartyService.EndOrderLexisNexisComprehensiveADL
            ' Throws without reading e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Load LexisNexis Transmission Log
        ''' </summary>
        ''' <param name="request">Model containing the data necessary to retrieve an LexisNexis Transmission Log.</param>
        Public Function LoadLexisNexisTransmissions(ByVal request As Messages.ThirdPartyService.LoadLexisNexisTransmissions.Request) As Messages.ThirdPartyService.LoadLexisNexisTransmissions.Response Implements Interfaces.IThirdPartyService.LoadLexisNexisTransmissions
            ' The name sent is "LoadLexisNexisTransmissions". The response type must be the one
            ' declared as the return type.
            Return Execute(Of Messages.ThirdPartyService.LoadLexisNexisTransmissions.Request,
                       Messages.ThirdPartyService.LoadLexisNexisTransmissions.Response)(request,
                       System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The message types come from the AppraisalAssignment namespace, but the name sent is this
        ''' method's name. That name is "ACDAutoLinkAppraisalAssignment", not "AppraisalAssignment".
        ''' </summary>
        Public Function ACDAutoLinkAppraisalAssignment(ByVal request As Messages.ThirdPartyService.ACD.AutoLink.AppraisalAssignment.Request) As Messages.ThirdPartyService.ACD.AutoLink.AppraisalAssignment.Response Implements Interfaces.IThirdPartyService.ACDAutoLinkAppraisalAssignment
            ' Visual Basic ignores case in names, but reflection returns the name with the casing
            ' written in the declaration, so changing only the case of this method name still
            ' compiles everywhere yet changes the string sent.
            Return Execute(Of Messages.ThirdPartyService.ACD.AutoLink.AppraisalAssignment.Request, Messages.ThirdPartyService.ACD.AutoLink.AppraisalAssignment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The Begin name adds the prefix Begin to the full method name,
        ''' ACDAutoLinkAppraisalAssignment, not to the AppraisalAssignment namespace name, in step
        ''' with the interface member it implements.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginACDAutoLinkAppraisalAssignment(ByVal request As Messages.ThirdPartyService.ACD.AutoLink.AppraisalAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginACDAutoLinkAppraisalAssignment
            ' Throws at once; the appraisal assignment is sent only by the synchronous method
            ' above.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End member whose return type is the AppraisalAssignment.Response also returned by
        ''' ACDAutoLinkAppraisalAssignment.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndACDAutoLinkAppraisalAssignment(ByVal e As IAsyncResult) As Messages.ThirdPartyService.ACD.AutoLink.AppraisalAssignment.Response Implements Interfaces.IThirdPartyService.EndACDAutoLinkAppraisalAssignment
            ' The argument e is not examined; every call ends in this exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Unlike ACDAutoLinkAppraisalAssignment, this class gives ProcessACDEcho no Begin and End
        ''' pair, so the synchronous call is the only member here for it.
        ''' </summary>
        Public Function ProcessACDEcho(ByVal request As Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEcho.Request) As Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEcho.Response Implements Interfaces.IThirdPartyService.ProcessACDEcho
            ' The name sent is "ProcessACDEcho". The message types are those of the ProcessACDEcho
            ' namespace under ACD.AutoLink.
            Return Execute(Of Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEcho.Request, Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEcho.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The request reference is handed to Execute as received, with no check here for Nothing;
        ''' whatever Execute does with a missing request is what the caller sees.
        ''' </summary>
        Public Function ProcessACDAttachment(ByVal request As Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAttachment.Request) As Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAttachment.Response Implements Interfaces.IThirdPartyService.ProcessACDAttachment
            ' The name sent comes from reflection and is "ProcessACDAttachment"; if this line
            ' moved into a lambda or an Async method, GetCurrentMethod would report a different
            ' method and the name sent would change with it.
            Return Execute(Of Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAttachment.Request, Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAttachment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Like the other ACD process methods, this one has no summary and no Begin or End pair; it
        ''' only forwards the request.
        ''' </summary>
        Public Function ProcessACDAppraiserData(ByVal request As Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAppraiserData.Request) As Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAppraiserData.Response Implements Interfaces.IThirdPartyService.ProcessACDAppraiserData
            ' The first type argument has to be the parameter's type,
            ' ProcessACDAppraiserData.Request, since the request is passed as that type parameter.
            Return Execute(Of Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAppraiserData.Request, Messages.ThirdPartyService.ACD.AutoLink.ProcessACDAppraiserData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Last of the four ACD AutoLink process members; each sends its own method name and uses
        ''' its own namespace's Request and Response.
        ''' </summary>
        Public Function ProcessACDEstimate(ByVal request As Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEstimate.Request) As Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEstimate.Response Implements Interfaces.IThirdPartyService.ProcessACDEstimate
            ' The name sent is "ProcessACDEstimate", matching the interface member named in the
            ' Implements clause.
            Return Execute(Of Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEstimate.Request, Messages.ThirdPartyService.ACD.AutoLink.ProcessACDEstimate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The name sent is "SambaSafetyADRConnectOrderInteractive", the method name, not the
        ''' shorter OrderInteractive namespace name used for the message types.
        ''' </summary>
        Public Function SambaSafetyADRConnectOrderInteractive(ByVal request As Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderInteractive.Request) As Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderInteractive.Response Implements Interfaces.IThirdPartyService.SambaSafetyADRConnectOrderInteractive
            ' The type arguments name the OrderInteractive pair under SambaSafety.ADRConnect; the
            ' ChangePassword and OrderLicenseDiscovery namespaces imported alongside also declare
            ' Request and Response, so the full path is what selects this pair.
            Return Execute(Of Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderInteractive.Request, Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderInteractive.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the interactive order; its request parameter uses the same
        ''' OrderInteractive.Request type as the synchronous method.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSambaSafetyADRConnectOrderInteractive(ByVal request As Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderInteractive.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginSambaSafetyADRConnectOrderInteractive
            ' Throws before using request, callback or state, so the order is never placed through
            ' this member.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End member whose return type mirrors SambaSafetyADRConnectOrderInteractive so the
        ''' interface binding holds.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSambaSafetyADRConnectOrderInteractive(ByVal e As IAsyncResult) As Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderInteractive.Response Implements Interfaces.IThirdPartyService.EndSambaSafetyADRConnectOrderInteractive
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The name sent is "LoadSambaSafetyTransmissions". Its message types are not under the
        ''' SambaSafety.ADRConnect namespace used by the order methods.
        ''' </summary>
        Public Function LoadSambaSafetyTransmissions(ByVal request As Messages.ThirdPartyService.LoadSambaSafetyTransmissions.Request) As Messages.ThirdPartyService.LoadSambaSafetyTransmissions.Response Implements Interfaces.IThirdPartyService.LoadSambaSafetyTransmissions
            ' Only the request is passed on; the operation name is read from this method, so it
            ' stays "LoadSambaSafetyTransmissions" as long as the method keeps that name.
            Return Execute(Of Messages.ThirdPartyService.LoadSambaSafetyTransmissions.Request, Messages.ThirdPartyService.LoadSambaSafetyTransmissions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The name sent is "LoadSambaSafetyPasswords". Its message types, like those of the
        ''' transmissions load, sit outside SambaSafety.ADRConnect.
        ''' </summary>
        Public Function LoadSambaSafetyPasswords(ByVal request As Messages.ThirdPartyService.LoadSambaSafetyPasswords.Request) As Messages.ThirdPartyService.LoadSambaSafetyPasswords.Response Implements Interfaces.IThirdPartyService.LoadSambaSafetyPasswords
            ' Forwards the request under the name "LoadSambaSafetyPasswords"; this class adds no
            ' handling of the response before returning it.
            Return Execute(Of Messages.ThirdPartyService.LoadSambaSafetyPasswords.Request, Messages.ThirdPartyService.LoadSambaSafetyPasswords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The name sent is "SambaSafetyADRConnectChangePassword", not "ChangePassword".
        ''' </summary>
        Public Function SambaSafetyADRConnectChangePassword(ByVal request As Messages.ThirdPartyService.SambaSafety.ADRConnect.ChangePassword.Request) As Messages.ThirdPartyService.SambaSafety.ADRConnect.ChangePassword.Response Implements Interfaces.IThirdPartyService.SambaSafetyADRConnectChangePassword
            ' The request of the ChangePassword type goes to Execute unchanged, and its result is
            ' returned as ChangePassword.Response with no further step here.
            Return Execute(Of Messages.ThirdPartyService.SambaSafety.ADRConnect.ChangePassword.Request, Messages.ThirdPartyService.SambaSafety.ADRConnect.ChangePassword.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The name sent is "SambaSafetyADRConnectOrderLicenseDiscovery", not
        ''' "OrderLicenseDiscovery".
        ''' </summary>
        Public Function SambaSafetyADRConnectOrderLicenseDiscovery(ByVal request As Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderLicenseDiscovery.Request) As Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderLicenseDiscovery.Response Implements Interfaces.IThirdPartyService.SambaSafetyADRConnectOrderLicenseDiscovery
            ' Of the two ADRConnect order operations, both this one and the interactive order have
            ' Begin and End pairs, while ChangePassword has none in this class.
            Return Execute(Of Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderLicenseDiscovery.Request, Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderLicenseDiscovery.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from member lists; the Begin name has to follow the method name with Begin in
        ''' front to line up with the interface member named in Implements.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSambaSafetyADRConnectOrderLicenseDiscovery(ByVal request As Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderLicenseDiscovery.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginSambaSafetyADRConnectOrderLicenseDiscovery
            ' The license discovery order is never sent from here, since the body only throws.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End return type is OrderLicenseDiscovery.Response, the same as the synchronous
        ''' method returns.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSambaSafetyADRConnectOrderLicenseDiscovery(ByVal e As IAsyncResult) As Messages.ThirdPartyService.SambaSafety.ADRConnect.OrderLicenseDiscovery.Response Implements Interfaces.IThirdPartyService.EndSambaSafetyADRConnectOrderLicenseDiscovery
            ' Throws without examining e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Takes a request for a customer's SEP URL and returns the formatted URL to be displayed to the customer
        ''' </summary>
        ''' <param name="request">Model containing the data necessary to retrieve a customer's SEP URL</param>
        Public Function BuildSEPURL(ByVal request As Messages.ThirdPartyService.BuildSEPURL.Request) As Messages.ThirdPartyService.BuildSEPURL.Response Implements Interfaces.IThirdPartyService.BuildSEPURL
            ' The name sent is "BuildSEPURL". The three-line call passes the same arguments as the
            ' single-line form.
            Return Execute(Of Messages.ThirdPartyService.BuildSEPURL.Request,
                       Messages.ThirdPartyService.BuildSEPURL.Response)(request,
                       System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the SEP URL; the URL is only built through the synchronous
        ''' BuildSEPURL.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginBuildSEPURL(ByVal request As Messages.ThirdPartyService.BuildSEPURL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginBuildSEPURL
            ' No request is passed on and no IAsyncResult is returned; the call ends in this
            ' exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type must equal the BuildSEPURL.Response returned by the synchronous method
        ''' for the Implements clause to match.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndBuildSEPURL(ByVal e As IAsyncResult) As Messages.ThirdPartyService.BuildSEPURL.Response Implements Interfaces.IThirdPartyService.EndBuildSEPURL
            ' Throws whatever e is.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' No summary; the request goes to Execute under the name "OrderE2Value" and there is no
        ''' Begin or End pair for it here.
        ''' </summary>
        Public Function OrderE2Value(ByVal request As Messages.ThirdPartyService.OrderE2Value.Request) As Messages.ThirdPartyService.OrderE2Value.Response Implements Interfaces.IThirdPartyService.OrderE2Value
            ' The response comes straight from Execute; any check on its content is left to the
            ' caller.
            Return Execute(Of Messages.ThirdPartyService.OrderE2Value.Request, Messages.ThirdPartyService.OrderE2Value.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Forwards the request under the name "TigerRiskCatQuote"; this operation does have a
        ''' Begin and End pair below.
        ''' </summary>
        Public Function TigerRiskCatQuote(ByVal request As Messages.ThirdPartyService.TigerRiskCatQuote.Request) As Messages.ThirdPartyService.TigerRiskCatQuote.Response Implements Interfaces.IThirdPartyService.TigerRiskCatQuote
            ' Both type arguments come from the TigerRiskCatQuote namespace, so a swap with
            ' another operation's types would have to be caught by the declared parameter and
            ' return types.
            Return Execute(Of Messages.ThirdPartyService.TigerRiskCatQuote.Request, Messages.ThirdPartyService.TigerRiskCatQuote.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member; its parameters mirror the synchronous TigerRiskCatQuote request
        ''' plus callback and state.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginTigerRiskCatQuote(ByVal request As Messages.ThirdPartyService.TigerRiskCatQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginTigerRiskCatQuote
            ' The quote request never leaves this member, because it throws first.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End member returning the same TigerRiskCatQuote.Response type as the synchronous method.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndTigerRiskCatQuote(ByVal e As IAsyncResult) As Messages.ThirdPartyService.TigerRiskCatQuote.Response Implements Interfaces.IThirdPartyService.EndTigerRiskCatQuote
            ' Throws without reading e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Order CarfaxTBC
        ''' </summary>
        ''' <param name="request">Vehicle and Prior Policy Number information that has just been entered by the user and needed to create a CarfaxTBC request</param>
        Public Function OrderCarfaxTBC(ByVal request As Messages.ThirdPartyService.OrderCarfaxTBC.Request) As Messages.ThirdPartyService.OrderCarfaxTBC.Response Implements Interfaces.IThirdPartyService.OrderCarfaxTBC
            ' The name sent is "OrderCarfaxTBC", which must equal the remote operation name.
            Return Execute(Of Messages.ThirdPartyService.OrderCarfaxTBC.Request, Messages.ThirdPartyService.OrderCarfaxTBC.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the CarfaxTBC order; the synchronous OrderCarfaxTBC is the only
        ''' member here that sends the order.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginOrderCarfaxTBC(ByVal request As Messages.ThirdPartyService.OrderCarfaxTBC.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginOrderCarfaxTBC
            ' Throws at once, leaving the callback uncalled.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Return type matches OrderCarfaxTBC.Response so the interface member binds.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndOrderCarfaxTBC(ByVal e As IAsyncResult) As Messages.ThirdPartyService.OrderCarfaxTBC.Response Implements Interfaces.IThirdPartyService.EndOrderCarfaxTBC
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The transmissions load follows the order method above it: the request and the name
        ''' "LoadCarfaxTransmissions" go to Execute, and the response comes back unchanged.
        ''' </summary>
        Public Function LoadCarfaxTransmissions(ByVal request As Messages.ThirdPartyService.LoadCarfaxTransmissions.Request) As Messages.ThirdPartyService.LoadCarfaxTransmissions.Response Implements Interfaces.IThirdPartyService.LoadCarfaxTransmissions
            ' The response type argument must be LoadCarfaxTransmissions.Response, the declared
            ' return type; a different type would only be caught by Option Strict Off's conversion
            ' at run time.
            Return Execute(Of Messages.ThirdPartyService.LoadCarfaxTransmissions.Request, Messages.ThirdPartyService.LoadCarfaxTransmissions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' OrderRedMountain has no Begin or End pair in this class, unlike OrderCarfaxTBC.
        ''' </summary>
        Public Function OrderRedMountain(ByVal request As Messages.ThirdPartyService.OrderRedMountain.Request) As Messages.ThirdPartyService.OrderRedMountain.Response Implements Interfaces.IThirdPartyService.OrderRedMountain
            ' The name sent is "OrderRedMountain". The response type must be the one declared as
            ' the return type.
            Return Execute(Of Messages.ThirdPartyService.OrderRedMountain.Request, Messages.ThirdPartyService.OrderRedMountain.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Forwards the request under the name "LoadRedMountainTransmissions".
        ''' </summary>
        Public Function LoadRedMountainTransmissions(ByVal request As Messages.ThirdPartyService.LoadRedMountainTransmissions.Request) As Messages.ThirdPartyService.LoadRedMountainTransmissions.Response Implements Interfaces.IThirdPartyService.LoadRedMountainTransmissions
            ' Both type arguments come from the LoadRedMountainTransmissions namespace, the one
            ' imported near the top for this operation.
            Return Execute(Of Messages.ThirdPartyService.LoadRedMountainTransmissions.Request, Messages.ThirdPartyService.LoadRedMountainTransmissions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The third RedMountain member; like the other two, it sends its own method name and has
        ''' no Begin or End pair here.
        ''' </summary>
        Public Function ProcessRedMountainVehicleHistory(ByVal request As Messages.ThirdPartyService.ProcessRedMountainVehicleHistory.Request) As Messages.ThirdPartyService.ProcessRedMountainVehicleHistory.Response Implements Interfaces.IThirdPartyService.ProcessRedMountainVehicleHistory
            ' The name sent is "ProcessRedMountainVehicleHistory", taken from this method through
            ' reflection.
            Return Execute(Of Messages.ThirdPartyService.ProcessRedMountainVehicleHistory.Request, Messages.ThirdPartyService.ProcessRedMountainVehicleHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Import Xactware Assignment sent by a third party vendor
        ''' </summary>
        ''' <param name="request">Model containing the data necessary to import an Xactware assignment</param>
        Public Function XactwareImportAssignment(ByVal request As Messages.ThirdPartyService.XactwareImportAssignment.Request) As Messages.ThirdPartyService.XactwareImportAssignment.Response Implements Interfaces.IThirdPartyService.XactwareImportAssignment
            ' The name sent is "XactwareImportAssignment". It is taken from the method name
            ' through reflection, unlike the custom document export below.
            Return Execute(Of Messages.ThirdPartyService.XactwareImportAssignment.Request, Messages.ThirdPartyService.XactwareImportAssignment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the assignment import; the import runs only through the
        ''' synchronous XactwareImportAssignment.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginXactwareImportAssignment(ByVal request As Messages.ThirdPartyService.XactwareImportAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginXactwareImportAssignment
            ' Throws before anything is sent.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End member whose return type is XactwareImportAssignment.Response, matching the
        ''' synchronous method.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndXactwareImportAssignment(ByVal e As IAsyncResult) As Messages.ThirdPartyService.XactwareImportAssignment.Response Implements Interfaces.IThirdPartyService.EndXactwareImportAssignment
            ' Throws without reading e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' No Begin or End pair exists here for the custom document export, and the name sent does
        ''' not come from reflection.
        ''' </summary>
        Public Function ProcessXactwareCustomDocumentExport(ByVal request As Messages.ThirdPartyService.ProcessXactwareCustomDocumentExport.Request) As Messages.ThirdPartyService.ProcessXactwareCustomDocumentExport.Response Implements Interfaces.IThirdPartyService.ProcessXactwareCustomDocumentExport
            ' The operation name here is a fixed string rather than the running method's own name.
            ' Renaming this method leaves the name sent unchanged, so this literal has to be kept
            ' equal to the remote operation name by hand.
            Return Execute(Of Messages.ThirdPartyService.ProcessXactwareCustomDocumentExport.Request, Messages.ThirdPartyService.ProcessXactwareCustomDocumentExport.Response)(request, "ProcessXactwareCustomDocumentExport")
        End Function

        ''' <summary>
        ''' Like the custom document export, this export has no Begin or End pair in this class.
        ''' </summary>
        Public Function ProcessXactwareEstimateExport(ByVal request As Messages.ThirdPartyService.ProcessXactwareEstimateExport.Request) As Messages.ThirdPartyService.ProcessXactwareEstimateExport.Response Implements Interfaces.IThirdPartyService.ProcessXactwareEstimateExport
            ' The name sent is read through reflection, so it follows any rename of this method,
            ' unlike the neighbouring custom document export.
            Return Execute(Of Messages.ThirdPartyService.ProcessXactwareEstimateExport.Request, Messages.ThirdPartyService.ProcessXactwareEstimateExport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The status export sends "ProcessXactwareStatusExport" from reflection, like the estimate
        ''' export.
        ''' </summary>
        Public Function ProcessXactwareStatusExport(ByVal request As Messages.ThirdPartyService.ProcessXactwareStatusExport.Request) As Messages.ThirdPartyService.ProcessXactwareStatusExport.Response Implements Interfaces.IThirdPartyService.ProcessXactwareStatusExport
            ' The request goes to Execute unchanged and its response is returned without further
            ' handling.
            Return Execute(Of Messages.ThirdPartyService.ProcessXactwareStatusExport.Request, Messages.ThirdPartyService.ProcessXactwareStatusExport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Forwards the adjuster update under the name "XactwareAdjusterUpdate"; a Begin and End
        ''' pair follows.
        ''' </summary>
        Public Function XactwareAdjusterUpdate(ByVal request As Messages.ThirdPartyService.XactwareAdjusterUpdate.Request) As Messages.ThirdPartyService.XactwareAdjusterUpdate.Response Implements Interfaces.IThirdPartyService.XactwareAdjusterUpdate
            ' The type arguments come from the XactwareAdjusterUpdate namespace imported at the
            ' top.
            Return Execute(Of Messages.ThirdPartyService.XactwareAdjusterUpdate.Request, Messages.ThirdPartyService.XactwareAdjusterUpdate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member; its parameters repeat the synchronous request type with a callback
        ''' and a state object.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginXactwareAdjusterUpdate(ByVal request As Messages.ThirdPartyService.XactwareAdjusterUpdate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginXactwareAdjusterUpdate
            ' The update is not sent through here, because the body throws first.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End return type matches XactwareAdjusterUpdate.Response for the interface binding.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndXactwareAdjusterUpdate(ByVal e As IAsyncResult) As Messages.ThirdPartyService.XactwareAdjusterUpdate.Response Implements Interfaces.IThirdPartyService.EndXactwareAdjusterUpdate
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards the cancel request under the name "XactwareCancelAssignment".
        ''' </summary>
        Public Function XactwareCancelAssignment(ByVal request As Messages.ThirdPartyService.XactwareCancelAssignment.Request) As Messages.ThirdPartyService.XactwareCancelAssignment.Response Implements Interfaces.IThirdPartyService.XactwareCancelAssignment
            ' Both type arguments belong to the XactwareCancelAssignment namespace, and the name
            ' sent is read from this method.
            Return Execute(Of Messages.ThirdPartyService.XactwareCancelAssignment.Request, Messages.ThirdPartyService.XactwareCancelAssignment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the cancel operation.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginXactwareCancelAssignment(ByVal request As Messages.ThirdPartyService.XactwareCancelAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginXactwareCancelAssignment
            ' Throws at once; the cancellation is sent only by the synchronous member.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End member returning the same XactwareCancelAssignment.Response type.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndXactwareCancelAssignment(ByVal e As IAsyncResult) As Messages.ThirdPartyService.XactwareCancelAssignment.Response Implements Interfaces.IThirdPartyService.EndXactwareCancelAssignment
            ' Throws without reading e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards the screen data load under the name "XactwareScreenDataLoad".
        ''' </summary>
        Public Function XactwareScreenDataLoad(ByVal request As Messages.ThirdPartyService.XactwareScreenDataLoad.Request) As Messages.ThirdPartyService.XactwareScreenDataLoad.Response Implements Interfaces.IThirdPartyService.XactwareScreenDataLoad
            ' The response comes back from Execute unchanged.
            Return Execute(Of Messages.ThirdPartyService.XactwareScreenDataLoad.Request, Messages.ThirdPartyService.XactwareScreenDataLoad.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member; its name has to remain Begin plus the synchronous name to match the
        ''' interface.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginXactwareScreenDataLoad(ByVal request As Messages.ThirdPartyService.XactwareScreenDataLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginXactwareScreenDataLoad
            ' No request is sent; the body only throws.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End return type is XactwareScreenDataLoad.Response, as the synchronous method returns.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndXactwareScreenDataLoad(ByVal e As IAsyncResult) As Messages.ThirdPartyService.XactwareScreenDataLoad.Response Implements Interfaces.IThirdPartyService.EndXactwareScreenDataLoad
            ' Throws whatever e is.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards the assignment save under the name "XactwareSaveAssignment".
        ''' </summary>
        Public Function XactwareSaveAssignment(ByVal request As Messages.ThirdPartyService.XactwareSaveAssignment.Request) As Messages.ThirdPartyService.XactwareSaveAssignment.Response Implements Interfaces.IThirdPartyService.XactwareSaveAssignment
            ' Both type arguments come from the XactwareSaveAssignment namespace.
            Return Execute(Of Messages.ThirdPartyService.XactwareSaveAssignment.Request, Messages.ThirdPartyService.XactwareSaveAssignment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the assignment save.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginXactwareSaveAssignment(ByVal request As Messages.ThirdPartyService.XactwareSaveAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginXactwareSaveAssignment
            ' Throws before using its arguments.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End member whose return type matches the synchronous save.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndXactwareSaveAssignment(ByVal e As IAsyncResult) As Messages.ThirdPartyService.XactwareSaveAssignment.Response Implements Interfaces.IThirdPartyService.EndXactwareSaveAssignment
            ' Throws without reading e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The last member in this class has no Begin or End pair; it forwards the claim detail
        ''' save under the name "XactwareSaveClaimDetail".
        ''' </summary>
        Public Function XactwareSaveClaimDetail(ByVal request As Messages.ThirdPartyService.XactwareSaveClaimDetail.Request) As Messages.ThirdPartyService.XactwareSaveClaimDetail.Response Implements Interfaces.IThirdPartyService.XactwareSaveClaimDetail
            ' The request passes unchanged, and the XactwareSaveClaimDetail.Response from Execute
            ' is returned as is.
            Return Execute(Of Messages.ThirdPartyService.XactwareSaveClaimDetail.Request, Messages.ThirdPartyService.XactwareSaveClaimDetail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

    End Class

End Namespace
