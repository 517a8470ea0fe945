' Client-side calls to the policy service: each synchronous operation passes its request message
' and an operation name to the inherited Execute and returns the typed response it gets back. The
' whole body is compiled only when xs_SOA_EXPORT is not defined. Two generic helpers sit on top of
' the SmallSave and SmallLoad messages and move a typed InsCollection across the call. They send
' the element type's assembly-qualified name alongside base-typed objects, then cast what comes
' back to the requested type. Per-entity methods such as SaveDriver or LoadLocation build save or
' load processing data from an image and a DiamondValidation, attach any related collections or
' parent values, and defer to those helpers. Several partial blocks add members to the same
' PolicyServiceProxy.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Persistence
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.PolicyService
Imports Diamond.Common.Services.PolicyServices
Imports Diamond.Common.Services.Proxies.Handlers
Imports Diamond.Common.Objects.Policy


#If Not xs_SOA_EXPORT Then
Namespace Global.Diamond.Common.Services.Proxies.PolicyServices
    Partial Public Class PolicyServiceProxy
        Inherits ProxyBase
        Implements IPolicyService

#Region " Load Outside Auditor List "

        ''' <summary>
        ''' Each Begin/End pair in this file is bound through Implements to an asynchronous member
        ''' of IPolicyService. EditorBrowsable Never hides these methods from IntelliSense listings,
        ''' so the synchronous methods that route through Execute are the visible ones.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1023")> _
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadOutsideAuditorList(request As LoadOutsideAuditorList.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginLoadOutsideAuditorList
            Throw New NotImplementedException()
        End Function

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1023")> _
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadOutsideAuditorList(e As IAsyncResult) As LoadOutsideAuditorList.Response Implements IPolicyService.EndLoadOutsideAuditorList
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Is External Policy "

        ''' <summary>
        ''' GetCurrentMethod.Name gives the running method's own name, here "IsExternalPolicy", so
        ''' the operation name passed to Execute follows the method if it is renamed. Methods that
        ''' pass a string literal keep the old name until the literal is edited as well.
        ''' </summary>
        Public Function IsExternalPolicy(request As IsExternalPolicy.Request) As IsExternalPolicy.Response Implements IPolicyService.IsExternalPolicy
            Return Execute(Of IsExternalPolicy.Request, IsExternalPolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginIsExternalPolicy(request As IsExternalPolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginIsExternalPolicy
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndIsExternalPolicy(e As IAsyncResult) As IsExternalPolicy.Response Implements IPolicyService.EndIsExternalPolicy
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Rate Issue Negotiation Policies "

        Public Function RateIssueNegotiationPolicies(request As RateIssueNegotiationPolicies.Request) As RateIssueNegotiationPolicies.Response Implements IPolicyService.RateIssueNegotiationPolicies
            ' The operation name is a literal, so it has to be kept equal to the method name by
            ' hand; today it matches what GetCurrentMethod.Name would return.
            Return Me.Execute(Of RateIssueNegotiationPolicies.Request, RateIssueNegotiationPolicies.Response)(request, "RateIssueNegotiationPolicies")
        End Function

#End Region

#Region " Small Save "

        ''' <summary>
        ''' This is the message-level save that the generic SmallSave helper calls once its request
        ''' has the element type name and the base-typed objects filled in.
        ''' </summary>
        Public Function SmallSave(request As SmallSave.Request) As SmallSave.Response Implements IPolicyService.SmallSave
            Return Execute(Of SmallSave.Request, SmallSave.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSmallSave(request As SmallSave.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginSmallSave
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSmallSave(e As System.IAsyncResult) As SmallSave.Response Implements IPolicyService.EndSmallSave
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Saves a typed collection in one SmallSave call and replaces the caller's collection with
        ''' what the service returns. The request holds the objects only as InsObject, so the
        ''' concrete type travels separately as its assembly-qualified name. The method returns the
        ''' response's OperationSuccessful flag, and the returned objects are swapped in whatever
        ''' that flag says.
        ''' </summary>
        Public Function SmallSave(Of insObjectType As {InsObject, Objects.Interfaces.IPDetObjWithUnitNum, Objects.Interfaces.IInsPolicyDetailObject, New})(ByRef insObjects As InsCollection(Of insObjectType), ByVal processingData As Objects.Interfaces.ISaveProcessingData, parentDataValues As Integer(), reload As Boolean, shallowSave As Boolean) As Boolean
            ' One collection is a base-typed copy for the request and the other is a fresh typed
            ' collection for the results; the collection the caller passed in is only read, never
            ' changed in place.
            Dim insObjectsNew = New InsCollection(Of InsObject)
            Dim insObjects2 = New InsCollection(Of insObjectType)
            Dim request = New SmallSave.Request
            Dim response = New SmallSave.Response

            ' Copies references one by one into the InsObject-typed collection. A Nothing
            ' collection throws here before any call is made, and an empty one is sent as an empty
            ' list.
            For Each insObject In insObjects
                insObjectsNew.Add(insObject)
            Next

            With request.RequestData
                ' AssemblyQualifiedName holds the full type name followed by its assembly
                ' identity, which is enough to identify the type outside this assembly.
                .TypeAssemblyQualifiedName = GetType(insObjectType).AssemblyQualifiedName
                .InsObjects = insObjectsNew
                .ProcessingData = processingData
                ' ParentDataValues ties the save to a parent record. Every per-entity wrapper
                ' below passes an empty array except SaveSectionCoverage, which passes its
                ' location number.
                .ParentDataValues = parentDataValues
                .Reload = reload
                .ShallowSave = shallowSave
            End With

            ' Overload resolution picks the non-generic SmallSave, so the call reaches Execute
            ' under the name "SmallSave".
            response = Me.SmallSave(request)

            ' Declaring the loop variable As insObjectType casts each returned InsObject back to
            ' the requested type, and an element of any other type raises InvalidCastException.
            ' The response must carry a collection, or the loop throws before anything is copied.
            For Each insObjectNew As insObjectType In response.ResponseData.InsObjects
                insObjects2.Add(insObjectNew)
            Next

            ' Because insObjects is ByRef, the caller's variable now refers to the new collection.
            ' Any other reference to the old collection still sees the old collection.
            insObjects = insObjects2
            Return response.ResponseData.OperationSuccessful
        End Function

        ''' <summary>
        ''' Drivers are saved with the vehicle collection attached to the processing data, so the
        ''' related vehicles reach the service together with the drivers. reload defaults to True
        ''' and shallowSave to False. The type argument is inferred as Driver from the drivers
        ''' collection, and the empty array literal means no parent values.
        ''' </summary>
        Public Function SaveDriver(ByRef drivers As InsCollection(Of Objects.Policy.Driver), image As Objects.Policy.Image, ByRef vehicles As InsCollection(Of Objects.Policy.Vehicle), diamondValidation As DiamondValidation, Optional reload As Boolean = True, Optional shallowSave As Boolean = False) As Boolean
            Dim saveProcessingData As New SaveProcessingData(image, diamondValidation)
            saveProcessingData.Vehicles = vehicles
            ' Only drivers and vehicles are ByRef here, and only drivers is handed on ByRef, so
            ' the save replaces the caller's drivers collection but never its vehicles collection.
            Return SmallSave(drivers, saveProcessingData, {}, reload, shallowSave)
        End Function

        ''' <summary>
        ''' Vehicles need no related collection, only the image and the validation object.
        ''' </summary>
        Public Function SaveVehicle(ByRef vehicles As InsCollection(Of Objects.Policy.Vehicle), image As Objects.Policy.Image, diamondValidation As DiamondValidation, Optional reload As Boolean = True, Optional shallowSave As Boolean = False) As Boolean
            Dim saveProcessingData As New SaveProcessingData(image, diamondValidation)
            Return SmallSave(vehicles, saveProcessingData, {}, reload, shallowSave)
        End Function

        ''' <summary>
        ''' Operators travel as processing data with the RV/watercraft. Because only rvWatercrafts
        ''' is ByRef, the operators collection is not replaced by the save.
        ''' </summary>
        Public Function SaveRvWatecraft(ByRef rvWatercrafts As InsCollection(Of Objects.Policy.RvWatercraft), image As Objects.Policy.Image, operators As InsCollection(Of Objects.Policy.Operator), diamondValidation As DiamondValidation, Optional reload As Boolean = True, Optional shallowSave As Boolean = False) As Boolean
            Dim savedProcessingData As New SaveProcessingData(image, diamondValidation)
            savedProcessingData.Operators = operators
            Return SmallSave(rvWatercrafts, savedProcessingData, {}, reload, shallowSave)
        End Function

        ''' <summary>
        ''' A single PolicyLevel is saved by wrapping it in a one-item collection, because the
        ''' generic helper works only on collections, and then unwrapping the result.
        ''' </summary>
        Public Function SavePolicyLevel(ByRef policyLevel As Objects.Policy.PolicyLevel, image As Objects.Policy.Image, diamondValidation As DiamondValidation, Optional reload As Boolean = True, Optional shallowSave As Boolean = False) As Boolean
            Dim saveProcessingData As New SaveProcessingData(image, diamondValidation)
            Dim policyLevels As New InsCollection(Of Objects.Policy.PolicyLevel)
            policyLevels.Add(policyLevel)

            ' SmallSave reassigns policyLevels to the returned collection, so the count checked
            ' next is the service's, not the one-item input.
            Dim retVal As Boolean = SmallSave(policyLevels, saveProcessingData, {}, reload, shallowSave)
            ' If the service returns two objects, the first is kept and the second is dropped. If
            ' it returns none, the caller's policyLevel becomes Nothing, and the success flag is
            ' still returned as the service gave it.
            If policyLevels.Count > 0 Then
                policyLevel = policyLevels.First
            Else
                policyLevel = Nothing
            End If

            Return retVal
        End Function

        ''' <summary>
        ''' Applicants, like vehicles, carry only the image and the validation object.
        ''' </summary>
        Public Function SaveApplicant(ByRef applicants As InsCollection(Of Objects.Policy.Applicant), image As Objects.Policy.Image, diamondValidation As DiamondValidation, Optional reload As Boolean = True, Optional shallowSave As Boolean = False) As Boolean
            Dim saveProcessingData As New SaveProcessingData(image, diamondValidation)
            Return SmallSave(applicants, saveProcessingData, {}, reload, shallowSave)
        End Function

        ''' <summary>
        ''' Operators are saved with the location collection attached. locations is passed by value
        ''' and is never replaced.
        ''' </summary>
        Public Function SaveOperator(ByRef operators As InsCollection(Of Objects.Policy.Operator), image As Objects.Policy.Image, locations As InsCollection(Of Objects.Policy.Location), diamondValidation As DiamondValidation, Optional reload As Boolean = True, Optional shallowSave As Boolean = False) As Boolean
            Dim saveProcessingData As New SaveProcessingData(image, diamondValidation)
            saveProcessingData.Locations = locations
            Return SmallSave(operators, saveProcessingData, {}, reload, shallowSave)
        End Function

        ''' <summary>
        ''' The mirror of SaveOperator: locations are saved with operators attached as processing
        ''' data.
        ''' </summary>
        Public Function SaveLocation(ByRef locations As InsCollection(Of Objects.Policy.Location), image As Objects.Policy.Image, operators As InsCollection(Of Objects.Policy.Operator), diamondValidation As DiamondValidation, Optional reload As Boolean = True, Optional shallowSave As Boolean = False) As Boolean
            Dim saveProcessingData As New SaveProcessingData(image, diamondValidation)
            saveProcessingData.Operators = operators
            Return SmallSave(locations, saveProcessingData, {}, reload, shallowSave)
        End Function

        ''' <summary>
        ''' Section coverages are the only entities here saved under a parent value. locationNum
        ''' becomes the single element of ParentDataValues, so a location number of 3 sends {3}.
        ''' </summary>
        Public Function SaveSectionCoverage(ByRef sectionCoverages As InsCollection(Of Objects.Policy.SectionCoverage), image As Objects.Policy.Image, locationNum As Integer, diamondValidation As DiamondValidation, Optional reload As Boolean = True, Optional shallowSave As Boolean = False) As Boolean
            Dim saveProcessingData As New SaveProcessingData(image, diamondValidation)
            Return SmallSave(sectionCoverages, saveProcessingData, {locationNum}, reload, shallowSave)
        End Function

#End Region

#Region " Small Load "

        ''' <summary>
        ''' This is the message-level load that the generic SmallLoad helper calls once its request
        ''' is built.
        ''' </summary>
        Public Function SmallLoad(request As SmallLoad.Request) As SmallLoad.Response Implements IPolicyService.SmallLoad
            Return Execute(Of SmallLoad.Request, SmallLoad.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSmallLoad(request As SmallLoad.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginSmallLoad
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSmallLoad(e As System.IAsyncResult) As SmallLoad.Response Implements IPolicyService.EndSmallLoad
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Requests objects of the given type and returns them in a new typed collection. Only the
        ''' type name and the parameters are sent, so the result is never merged with objects the
        ''' caller already holds. An empty response gives an empty collection, not Nothing.
        ''' </summary>
        Public Function SmallLoad(Of insObjectType As {InsObject, Objects.Interfaces.IPDetObjWithUnitNum, Objects.Interfaces.IInsPolicyDetailObject, New})(ByVal processingData As Objects.Interfaces.ILoadProcessingData, parentDataValues As Integer(), shallowLoad As Boolean) As InsCollection(Of insObjectType)
            Dim insObjects = New InsCollection(Of insObjectType)
            Dim request = New SmallLoad.Request
            Dim response = New SmallLoad.Response

            With request.RequestData
                ' As in SmallSave, the assembly-qualified name tells the service which concrete
                ' type is wanted.
                .TypeAssemblyQualifiedName = GetType(insObjectType).AssemblyQualifiedName
                .ProcessingData = processingData
                .ParentDataValues = parentDataValues
                .ShallowLoad = shallowLoad
            End With

            ' Overload resolution again picks the non-generic SmallLoad, so Execute sees the name
            ' "SmallLoad".
            response = Me.SmallLoad(request)

            ' The typed loop variable casts each returned InsObject to insObjectType, and a
            ' mismatched element raises InvalidCastException.
            For Each insObject As insObjectType In response.ResponseData.InsObjects
                insObjects.Add(insObject)
            Next

            Return insObjects
        End Function

        ''' <summary>
        ''' No parameter mentions the type, so the type argument cannot be inferred and has to be
        ''' written out, as it is in every Load wrapper here.
        ''' </summary>
        Public Function LoadDriver(image As Objects.Policy.Image, diamondValidation As DiamondValidation, Optional shallowLoad As Boolean = False) As InsCollection(Of Objects.Policy.Driver)
            Dim loadProcessingData As New LoadProcessingData(image, diamondValidation)
            Return SmallLoad(Of Objects.Policy.Driver)(loadProcessingData, {}, shallowLoad)
        End Function

        Public Function LoadVehicle(image As Objects.Policy.Image, diamondValidation As DiamondValidation, Optional shallowLoad As Boolean = False) As InsCollection(Of Objects.Policy.Vehicle)
            Dim loadProcessingData As New LoadProcessingData(image, diamondValidation)
            Return SmallLoad(Of Objects.Policy.Vehicle)(loadProcessingData, {}, shallowLoad)
        End Function

        ''' <summary>
        ''' RV/watercraft loads send the operators as processing data, matching what SaveRvWatecraft
        ''' attaches when saving.
        ''' </summary>
        Public Function LoadRvWatercraft(image As Objects.Policy.Image, operators As InsCollection(Of Objects.Policy.Operator), diamondValidation As DiamondValidation, Optional shallowLoad As Boolean = False) As InsCollection(Of Objects.Policy.RvWatercraft)
            Dim loadProcessingData As New LoadProcessingData(image, diamondValidation)
            loadProcessingData.Operators = operators
            Return SmallLoad(Of Objects.Policy.RvWatercraft)(loadProcessingData, {}, shallowLoad)
        End Function

        ''' <summary>
        ''' Returns the first PolicyLevel the service sends back, or Nothing when it sends none. Any
        ''' objects after the first are ignored, mirroring SavePolicyLevel.
        ''' </summary>
        Public Function LoadPolicyLevel(image As Objects.Policy.Image, diamondValidation As DiamondValidation, Optional shallowLoad As Boolean = False) As Objects.Policy.PolicyLevel
            Dim policyLevels As InsCollection(Of Objects.Policy.PolicyLevel) = Nothing
            Dim loadProcessingData As New LoadProcessingData(image, diamondValidation)
            policyLevels = SmallLoad(Of Objects.Policy.PolicyLevel)(loadProcessingData, {}, shallowLoad)
            If policyLevels.Count > 0 Then
                Return policyLevels.First
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Unlike SaveOperator, no location collection is attached for the load; the processing
        ''' data holds only the image and the validation object.
        ''' </summary>
        Public Function LoadOperator(image As Objects.Policy.Image, diamondValidation As DiamondValidation, Optional shallowLoad As Boolean = False) As InsCollection(Of Objects.Policy.Operator)
            Dim loadProcessingData As New LoadProcessingData(image, diamondValidation)
            Return SmallLoad(Of Objects.Policy.Operator)(loadProcessingData, {}, shallowLoad)
        End Function

        Public Function LoadApplicant(image As Objects.Policy.Image, diamondValidation As DiamondValidation, Optional shallowLoad As Boolean = False) As InsCollection(Of Objects.Policy.Applicant)
            Dim loadProcessingData As New LoadProcessingData(image, diamondValidation)
            Return SmallLoad(Of Objects.Policy.Applicant)(loadProcessingData, {}, shallowLoad)
        End Function

        ''' <summary>
        ''' Locations load with operators attached, the same pairing SaveLocation uses.
        ''' </summary>
        Public Function LoadLocation(image As Objects.Policy.Image, operators As InsCollection(Of Objects.Policy.Operator), diamondValidation As DiamondValidation, Optional shallowLoad As Boolean = False) As InsCollection(Of Objects.Policy.Location)
            Dim loadProcessingData As New LoadProcessingData(image, diamondValidation)
            loadProcessingData.Operators = operators
            Return SmallLoad(Of Objects.Policy.Location)(loadProcessingData, {}, shallowLoad)
        End Function

        ''' <summary>
        ''' The load is scoped by the same single parent value that SaveSectionCoverage sends, so a
        ''' location number of 2 sends {2}.
        ''' </summary>
        Public Function LoadSectionCoverage(image As Objects.Policy.Image, locationNum As Integer, diamondValidation As DiamondValidation, Optional shallowLoad As Boolean = False) As InsCollection(Of Objects.Policy.SectionCoverage)
            Dim loadProcessingData As New LoadProcessingData(image, diamondValidation)
            Return SmallLoad(Of Objects.Policy.SectionCoverage)(loadProcessingData, {locationNum}, shallowLoad)
        End Function

#End Region

#Region " QueuePolicyForExport "

        Public Function QueuePolicyForExport(request As QueuePolicyForExport.Request) As QueuePolicyForExport.Response Implements IPolicyService.QueuePolicyForExport
            ' The operation name is a literal and must track the method name by hand.
            Return Me.Execute(Of QueuePolicyForExport.Request, QueuePolicyForExport.Response)(request, "QueuePolicyForExport")
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginQueuePolicyForExport(request As QueuePolicyForExport.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginQueuePolicyForExport
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndQueuePolicyForExport(e As System.IAsyncResult) As QueuePolicyForExport.Response Implements IPolicyService.EndQueuePolicyForExport
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Undeny Policy "

        Public Function UndenyPolicy(request As UndenyPolicy.Request) As UndenyPolicy.Response Implements IPolicyService.UndenyPolicy
            ' The reflected method name, "UndenyPolicy", becomes the operation name.
            Return Me.Execute(Of UndenyPolicy.Request, UndenyPolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginUndenyPolicy(request As UndenyPolicy.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginUndenyPolicy
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndUndenyPolicy(e As System.IAsyncResult) As UndenyPolicy.Response Implements IPolicyService.EndUndenyPolicy
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Load Filing History "

        ''' <summary>
        ''' Like the filing info calls below, this forwards its message unchanged; the reflected
        ''' method name becomes the operation name.
        ''' </summary>
        Public Function LoadFilingHistory(request As LoadFilingHistory.Request) As LoadFilingHistory.Response Implements IPolicyService.LoadFilingHistory
            Return Me.Execute(Of LoadFilingHistory.Request, LoadFilingHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadFilingHistory(request As LoadFilingHistory.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginLoadFilingHistory
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadFilingHistory(e As System.IAsyncResult) As LoadFilingHistory.Response Implements IPolicyService.EndLoadFilingHistory
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Save Filing History "

        ''' <summary>
        ''' The save side of filing history uses the same reflected-name forwarding as the load
        ''' side.
        ''' </summary>
        Public Function SaveFilingHistory(request As SaveFilingHistory.Request) As SaveFilingHistory.Response Implements IPolicyService.SaveFilingHistory
            Return Me.Execute(Of SaveFilingHistory.Request, SaveFilingHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSaveFilingHistory(request As SaveFilingHistory.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginSaveFilingHistory
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveFilingHistory(e As System.IAsyncResult) As SaveFilingHistory.Response Implements IPolicyService.EndSaveFilingHistory
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Load Filing Info "

        ''' <summary>
        ''' Filing info uses the same forwarding pattern as filing history, one call per direction.
        ''' </summary>
        Public Function LoadFilingInfo(request As LoadFilingInfo.Request) As LoadFilingInfo.Response Implements IPolicyService.LoadFilingInfo
            Return Me.Execute(Of LoadFilingInfo.Request, LoadFilingInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadFilingInfo(request As LoadFilingInfo.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginLoadFilingInfo
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadFilingInfo(e As System.IAsyncResult) As LoadFilingInfo.Response Implements IPolicyService.EndLoadFilingInfo
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Save Filing Info "

        ''' <summary>
        ''' The reflected name, "SaveFilingInfo", is what Execute receives.
        ''' </summary>
        Public Function SaveFilingInfo(request As SaveFilingInfo.Request) As SaveFilingInfo.Response Implements IPolicyService.SaveFilingInfo
            Return Me.Execute(Of SaveFilingInfo.Request, SaveFilingInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSaveFilingInfo(request As SaveFilingInfo.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginSaveFilingInfo
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveFilingInfo(e As System.IAsyncResult) As SaveFilingInfo.Response Implements IPolicyService.EndSaveFilingInfo
            Throw New NotImplementedException()
        End Function

#End Region

#Region " DataFill "

        Public Function DataFill(request As DataFill.Request) As DataFill.Response Implements IPolicyService.DataFill
            ' The literal "DataFill" has to stay in step with the method name if either is
            ' renamed.
            Return Me.Execute(Of DataFill.Request, DataFill.Response)(request, "DataFill")
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginDataFill(request As DataFill.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginDataFill
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndDataFill(e As System.IAsyncResult) As DataFill.Response Implements IPolicyService.EndDataFill
            Throw New NotImplementedException()
        End Function

#End Region

    End Class

#Region " SR2226Import "

    ' SR 2226Import
    Partial Public Class PolicyServiceProxy
        ''' <summary>
        ''' This method lives in a separate partial block of the same class and forwards under the
        ''' literal name "SR2226Import", which must match the method name.
        ''' </summary>
        Public Function SR2226Import(request As SR2226Import.Request) As SR2226Import.Response Implements IPolicyService.SR2226Import
            Return Me.Execute(Of SR2226Import.Request, SR2226Import.Response)(request, "SR2226Import")
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSR2226Import(request As SR2226Import.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginSR2226Import
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSR2226Import(e As System.IAsyncResult) As SR2226Import.Response Implements IPolicyService.EndSR2226Import
            Throw New NotImplementedException()
        End Function

    End Class

#End Region

#Region " SaveRate "


    Partial Public Class PolicyServiceProxy

        ''' <summary>
        ''' Another partial block of PolicyServiceProxy; like the others, it forwards the request to
        ''' Execute, here under the literal name "SaveRate".
        ''' </summary>
        Public Function SaveRate(request As SaveRate.Request) As SaveRate.Response Implements Interfaces.IPolicyService.SaveRate
            Return Me.Execute(Of SaveRate.Request, SaveRate.Response)(request, "SaveRate")
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSaveRate(request As SaveRate.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginSaveRate
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveRate(e As System.IAsyncResult) As SaveRate.Response Implements IPolicyService.EndSaveRate
            Throw New NotImplementedException()
        End Function

    End Class

#End Region

End Namespace
#End If
