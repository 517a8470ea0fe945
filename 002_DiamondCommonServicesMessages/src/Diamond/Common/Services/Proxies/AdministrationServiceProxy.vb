Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class AdministrationServiceProxy
    Inherits ProxyBase
    Implements IAdministrationService

    Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
        Return GetBusinessObjectInternal(Of IAdministrationService)("AdministrationService", "Diamond.Services", "Diamond.Services.AdministrationService", methodName, New Type() {})
    End Function

#Region " Agency Book Transfer "

#Region " Agency Book Transfer Policies "

    ''' <summary>
    ''' EditorBrowsable Never only hides this member from IntelliSense. Code can still call it, and
    ''' the call always throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAgencyBookTransferPolicies(ByVal e As System.IAsyncResult) As LoadAgencyBookTransferPolicies.Response Implements Interfaces.IAdministrationService.EndLoadAgencyBookTransferPolicies
        ' This member exists only to satisfy IAdministrationService. It throws
        ' NotImplementedException without looking at e, so passing Nothing gives the same result.
        Throw New NotImplementedException()
    End Function
#End Region

#Region " Agency Book Transfer Producers "

    ''' <summary>
    ''' Loads available producers for agency book transfer.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAvailableProducers
	''' 	</para>
    ''' </remarks>
	Public Function LoadAvailableProducers(request As LoadABTProducers.Request) As LoadABTProducers.Response Implements Interfaces.IAdministrationService.LoadAvailableProducers
		' GetCurrentMethod().Name returns only the bare name of this method, here
		' "LoadAvailableProducers", with no class, namespace or parameter list. That string is
		' what Execute receives as the service name. Renaming the method therefore changes the
		' operation that is requested, even though the Implements clause still maps the interface
		' member and everything compiles.
		Return Execute(Of LoadABTProducers.Request, LoadABTProducers.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAvailableProducers service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadAvailableProducers
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAvailableProducers(request As LoadABTProducers.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAvailableProducers
        ' The method throws before callback or state is touched. The callback is never invoked and
        ' no IAsyncResult is returned, so callers must use the synchronous LoadAvailableProducers.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAvailableProducers service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAvailableProducers"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAvailableProducers(ByVal e As System.IAsyncResult) As LoadABTProducers.Response Implements Interfaces.IAdministrationService.EndLoadAvailableProducers
        ' This always throws NotImplementedException, and e is never inspected.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Loads Selected producers for agency book transfer.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadSelectedProducers
	''' 	</para>
    ''' </remarks>
    Public Function LoadSelectedProducers(request As LoadABTProducers.Request) As LoadABTProducers.Response Implements Interfaces.IAdministrationService.LoadSelectedProducers
        ' This uses the same request and response types as LoadAvailableProducers, so the only
        ' thing that tells the two operations apart is the method name passed to Execute.
        ' MethodBase.GetCurrentMethod here and MethodInfo.GetCurrentMethod in the other methods
        ' are the same shared member, inherited by MethodInfo, so the result is identical.
        Return Execute(Of LoadABTProducers.Request, LoadABTProducers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadSelectedProducers service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadSelectedProducers
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadSelectedProducers(request As LoadABTProducers.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadSelectedProducers
        ' This throws before the request, callback or state is used, so the callback never runs.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadSelectedProducers service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadSelectedProducers"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadSelectedProducers(ByVal e As System.IAsyncResult) As LoadABTProducers.Response Implements Interfaces.IAdministrationService.EndLoadSelectedProducers
        ' This always throws, whatever IAsyncResult is passed.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Avaliable LobAgency"
    ''' <summary>
	''' Loads the tree of available commissions to be transferred.
	''' </summary>
	''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAvailableTransferLobAgency
	''' 	</para>
	''' </remarks>
	Public Function LoadAvailableTransferLobAgency(request As LoadAvailableTransferLobAgency.Request) As LoadAvailableTransferLobAgency.Response Implements Interfaces.IAdministrationService.LoadAvailableTransferLobAgency
		' Execute receives the method name, "LoadAvailableTransferLobAgency". The type arguments
		' repeat the request and response types from this method's signature.
		Return Execute(Of LoadAvailableTransferLobAgency.Request, LoadAvailableTransferLobAgency.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    ''' Starts to load tree of merchandising that will be transferred to agency.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAvailableTransferLobAgency
	''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAvailableTransferLobAgency(request As LoadAvailableTransferLobAgency.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAvailableTransferLobAgency
        ' This throws immediately, and the callback is never invoked.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Ends the Load of tree of merchandising that will be transferred to agency.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAvailableTransferLobAgency
	''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAvailableTransferLobAgency(ByVal e As System.IAsyncResult) As LoadAvailableTransferLobAgency.Response Implements Interfaces.IAdministrationService.EndLoadAvailableTransferLobAgency
        ' This always throws NotImplementedException, and e is not inspected.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Agency EFT Account"
    ''' <summary>
    ''' Loads EFT.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyEFT
	''' 	</para>
    ''' </remarks>
	Public Function LoadAgencyEFT(request As LoadAgencyEFT.Request) As LoadAgencyEFT.Response Implements Interfaces.IAdministrationService.LoadAgencyEFT
		' The request is passed to Execute unchanged. This method adds no checks of its own, so a
		' Nothing request reaches Execute as it is. Execute receives "LoadAgencyEFT".
		Return Execute(Of LoadAgencyEFT.Request, LoadAgencyEFT.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyEFT service.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyEFT
	''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyEFT(request As LoadAgencyEFT.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyEFT
        ' This throws before the callback or state is used.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyEFT service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyEFT"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyEFT(ByVal e As System.IAsyncResult) As LoadAgencyEFT.Response Implements Interfaces.IAdministrationService.EndLoadAgencyEFT
        ' This always throws, so there is no asynchronous path to LoadAgencyEFT.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Agency Experience"
    ''' <summary>
    ''' Loads Agency experience.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyExperience
	''' 	</para>
    ''' </remarks>
	Public Function LoadAgencyExperience(request As LoadAgencyExperience.Request) As LoadAgencyExperience.Response Implements Interfaces.IAdministrationService.LoadAgencyExperience
		' The request and response types are shared with LoadAgencyExperiencePerDate. The same
		' request object can be sent to either method, and only the name string passed to Execute
		' differs.
		Return Execute(Of LoadAgencyExperience.Request, LoadAgencyExperience.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyExperience service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadAgencyExperience
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyExperience(request As LoadAgencyExperience.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyExperience
        ' This throws immediately. The synchronous LoadAgencyExperience is the only working entry
        ' point.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyExperience service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyExperience"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyExperience(ByVal e As System.IAsyncResult) As LoadAgencyExperience.Response Implements Interfaces.IAdministrationService.EndLoadAgencyExperience
        ' This always throws NotImplementedException, and e is ignored.
        Throw New NotImplementedException()
    End Function

#End Region

    ''' <summary>
    ''' Loads Agency experience per date.
    ''' </summary>
    ''' <remarks>
    ''' 	<para>
    ''' 	   Service Name: LoadAgencyExperiencePerDate
    ''' 	</para>
    ''' </remarks>
    Public Function LoadAgencyExperiencePerDate(request As LoadAgencyExperience.Request) As LoadAgencyExperience.Response Implements Interfaces.IAdministrationService.LoadAgencyExperiencePerDate
		' This reuses the LoadAgencyExperience message types, so any change to those types affects
		' both operations. Execute receives "LoadAgencyExperiencePerDate", and that name alone
		' separates it from LoadAgencyExperience.
		Return Execute(Of LoadAgencyExperience.Request, LoadAgencyExperience.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyExperiencePerDate service.
    ''' </summary>
    ''' <remarks>
    ''' 	<para>
    ''' 	   Service Name: LoadAgencyExperiencePerDate
    ''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAgencyExperiencePerDate(request As LoadAgencyExperience.Request,
        callback As System.AsyncCallback,
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyExperiencePerDate
        ' This throws before the callback or state is touched. Use the synchronous
        ' LoadAgencyExperiencePerDate instead.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyExperiencePerDate service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyExperiencePerDate"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyExperiencePerDate(ByVal e As System.IAsyncResult) As LoadAgencyExperience.Response Implements Interfaces.IAdministrationService.EndLoadAgencyExperiencePerDate
        ' This always throws, whatever e holds.
        Throw New NotImplementedException()
    End Function
#End Region
#Region "Load Agency Company State Lob"
    ''' <summary>
    ''' Loads Agency CompanyStateLob.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyCompanyStateLob
	''' 	</para>
    ''' </remarks>
	Public Function LoadAgencyCompanyStateLob(request As LoadAgencyCompanyStateLob.Request) As LoadAgencyCompanyStateLob.Response Implements Interfaces.IAdministrationService.LoadAgencyCompanyStateLob
		' The name string is passed exactly as the method is spelled, including "Lob" in mixed
		' case. Changing the casing of the method name changes the string that Execute receives.
		Return Execute(Of LoadAgencyCompanyStateLob.Request, LoadAgencyCompanyStateLob.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyCompanyStateLob service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadAgencyCompanyStateLob
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyCompanyStateLob(request As LoadAgencyCompanyStateLob.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyCompanyStateLob
        ' This throws immediately, and the callback is never invoked.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyCompanyStateLob service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyCompanyStateLob"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyCompanyStateLob(ByVal e As System.IAsyncResult) As LoadAgencyCompanyStateLob.Response Implements Interfaces.IAdministrationService.EndLoadAgencyCompanyStateLob
        ' This always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Agency Commission"
    ''' <summary>
    ''' Loads Agency Commission.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyCommission
	''' 	</para>
    ''' </remarks>
	Public Function LoadAgencyCommission(request As LoadAgencyCommission.Request) As LoadAgencyCommission.Response Implements Interfaces.IAdministrationService.LoadAgencyCommission
		' This is a separate operation from LoadAgencyCommissionDetail, with its own message
		' types. Execute receives "LoadAgencyCommission".
		Return Execute(Of LoadAgencyCommission.Request, LoadAgencyCommission.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyCommission service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadAgencyCommission
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyCommission(request As LoadAgencyCommission.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyCommission
        ' This throws before the request, callback or state is used.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyCommission service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyCommission"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyCommission(ByVal e As System.IAsyncResult) As LoadAgencyCommission.Response Implements Interfaces.IAdministrationService.EndLoadAgencyCommission
        ' This always throws, and e is not inspected.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Agency Commission Detail"
    ''' <summary>
    ''' Loads Agency Commission Detail.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyCommissionDetail
	''' 	</para>
    ''' </remarks>
	Public Function LoadAgencyCommissionDetail(request As LoadAgencyCommissionDetail.Request) As LoadAgencyCommissionDetail.Response Implements Interfaces.IAdministrationService.LoadAgencyCommissionDetail
		' Execute receives "LoadAgencyCommissionDetail". The type arguments must stay the pair
		' declared in the signature.
		Return Execute(Of LoadAgencyCommissionDetail.Request, LoadAgencyCommissionDetail.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyCommissionDetail service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadAgencyCommissionDetail
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyCommissionDetail(request As LoadAgencyCommissionDetail.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyCommissionDetail
        ' This throws immediately, so the callback never runs.
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyCommissionDetail service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyCommissionDetail"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyCommissionDetail(ByVal e As System.IAsyncResult) As LoadAgencyCommissionDetail.Response Implements Interfaces.IAdministrationService.EndLoadAgencyCommissionDetail
        ' This always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Agency Workflow Queues"
    ''' <summary>
    ''' Loads Agency Workflow Queues.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyWorkflowQueues
	''' 	</para>
    ''' </remarks>
	Public Function LoadAgencyWorkflowQueues(request As LoadAgencyWorkflowQueues.Request) As LoadAgencyWorkflowQueues.Response Implements Interfaces.IAdministrationService.LoadAgencyWorkflowQueues
		' Execute receives "LoadAgencyWorkflowQueues" as the service name, taken from this
		' method's own name.
		Return Execute(Of LoadAgencyWorkflowQueues.Request, LoadAgencyWorkflowQueues.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyWorkflowQueues service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadAgencyWorkflowQueues
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyWorkflowQueues(request As LoadAgencyWorkflowQueues.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyWorkflowQueues
        ' This throws before the callback or state is used.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyWorkflowQueues service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyWorkflowQueues"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyWorkflowQueues(ByVal e As System.IAsyncResult) As LoadAgencyWorkflowQueues.Response Implements Interfaces.IAdministrationService.EndLoadAgencyWorkflowQueues
        ' This always throws, whatever e is.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "GetVersionByCompanyStateLOB"

    ''' <summary>
    ''' Verifies the company state lob version.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: GetVersionByCompanyStateLOB
	''' 	</para>
    ''' </remarks>
	Public Function GetVersionByCompanyStateLOB(request As GetVersionByCompanyStateLOB.Request) As GetVersionByCompanyStateLOB.Response Implements Interfaces.IAdministrationService.GetVersionByCompanyStateLOB
		' Here "LOB" is upper case, unlike the "Lob" methods elsewhere in this class. The name is
		' passed exactly as spelled, so the two spellings are not interchangeable.
		Return Execute(Of GetVersionByCompanyStateLOB.Request, GetVersionByCompanyStateLOB.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the GetVersionByCompanyStateLOB service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: GetVersionByCompanyStateLOB
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetVersionByCompanyStateLOB(request As GetVersionByCompanyStateLOB.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginGetVersionByCompanyStateLOB
        ' This throws immediately, and the callback is never invoked.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the GetVersionByCompanyStateLOB service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginGetVersionByCompanyStateLOB"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetVersionByCompanyStateLOB(ByVal e As System.IAsyncResult) As GetVersionByCompanyStateLOB.Response Implements Interfaces.IAdministrationService.EndGetVersionByCompanyStateLOB
        ' This always throws NotImplementedException, and e is ignored.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Load Coverage Code Version Renewal In agency roll on"
    ''' <summary>
    ''' Loads Coverage code.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadCoverageCodeVersionRenewalRollOn
	''' 	</para>
    ''' </remarks>
	Public Function LoadCoverageCodeVersionRenewalRollOn(request As LoadCoverageCodeVersionRenewalRollOn.Request) As LoadCoverageCodeVersionRenewalRollOn.Response Implements Interfaces.IAdministrationService.LoadCoverageCodeVersionRenewalRollOn
		' Execute receives the full name "LoadCoverageCodeVersionRenewalRollOn". The whole
		' identifier is the service name, so no part of it can be shortened.
		Return Execute(Of LoadCoverageCodeVersionRenewalRollOn.Request, LoadCoverageCodeVersionRenewalRollOn.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadCoverageCodeVersionRenewalRollOn service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadCoverageCodeVersionRenewalRollOn
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadCoverageCodeVersionRenewalRollOn(request As LoadCoverageCodeVersionRenewalRollOn.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadCoverageCodeVersionRenewalRollOn
        ' This throws before the request, callback or state is used.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadCoverageCodeVersionRenewalRollOn service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadCoverageCodeVersionRenewalRollOn"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadCoverageCodeVersionRenewalRollOn(ByVal e As System.IAsyncResult) As LoadCoverageCodeVersionRenewalRollOn.Response Implements Interfaces.IAdministrationService.EndLoadCoverageCodeVersionRenewalRollOn
        ' This always throws.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load company state lob reimbursement not in agency"
	''' <summary>
	''' Loads LoadAvailableCompanyStateLobReimbursement
	''' </summary>
	''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAvailableCompanyStateLobReimbursement
	''' 	</para>
	''' </remarks>
	Public Function LoadAvailableCompanyStateLobReimbursement(request As LoadAvailableCompanyStateLobReimbursement.Request) As LoadAvailableCompanyStateLobReimbursement.Response Implements Interfaces.IAdministrationService.LoadAvailableCompanyStateLobReimbursement
		' Execute receives "LoadAvailableCompanyStateLobReimbursement". The request and response
		' types repeat the signature.
		Return Execute(Of LoadAvailableCompanyStateLobReimbursement.Request, LoadAvailableCompanyStateLobReimbursement.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

	''' <summary>
	''' Starts asynchronous execution of the LoadAvailableCompanyStateLobReimbursement
	''' </summary>
	''' <param name="request">
	''' Service request message.
	''' </param>
	''' <param name="callback">
	'''  Called when the operation is complete.
	''' </param>
	''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAvailableCompanyStateLobReimbursement
	''' 	</para>
	''' </remarks>
	<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
	Public Function BeginLoadAvailableCompanyStateLobReimbursement(request As LoadAvailableCompanyStateLobReimbursement.Request,
		callback As System.AsyncCallback,
		[object] As [Object]) As System.IAsyncResult _
				Implements Interfaces.IAdministrationService.BeginLoadAvailableCompanyStateLobReimbursement
		' This throws before callback is stored or called, so the callback described above never
		' runs.
		Throw New NotImplementedException()
	End Function

	''' <summary>
	'''   Ends asynchronous execution of the LoadAvailableCompanyStateLobReimbursement service. 
	''' </summary>
	''' <param name="e">
	'''  Must be same object that was returned earlier by a call to <see cref="BeginLoadAvailableCompanyStateLobReimbursement"/>.
	''' </param>
	<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
	Public Function EndLoadAvailableCompanyStateLobReimbursement(ByVal e As System.IAsyncResult) As LoadAvailableCompanyStateLobReimbursement.Response Implements Interfaces.IAdministrationService.EndLoadAvailableCompanyStateLobReimbursement
		' This always throws NotImplementedException, and e is not inspected.
		Throw New NotImplementedException()
	End Function
#End Region

#Region "Load Other Carrier in Agency/Other Carrier Not In Agency"
    ''' <summary>
    ''' Loads Other Carriers in Agency
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyOtherCarrier
	''' 	</para>
    ''' </remarks>
	Public Function LoadAgencyOtherCarrier(request As LoadAgencyOtherCarrier.Request) As LoadAgencyOtherCarrier.Response Implements Interfaces.IAdministrationService.LoadAgencyOtherCarrier
		' This loads carriers already in the agency. The complementary list comes from
		' LoadOtherCarrierNotInAgency, which uses different message types.
		Return Execute(Of LoadAgencyOtherCarrier.Request, LoadAgencyOtherCarrier.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyOtherCarrier service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadAgencyOtherCarrier
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyOtherCarrier(request As LoadAgencyOtherCarrier.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyOtherCarrier
        ' This throws immediately, and the callback is never invoked.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyOtherCarrier service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyOtherCarrier"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyOtherCarrier(ByVal e As System.IAsyncResult) As LoadAgencyOtherCarrier.Response Implements Interfaces.IAdministrationService.EndLoadAgencyOtherCarrier
        ' This always throws, whatever e holds.
        Throw New NotImplementedException()
    End Function

#Region "Load Other Carriers Not in Agency"
    ''' <summary>
    ''' Loads the list of Other Carriers that are not in the agency. Since users 
    ''' should be able to add listed Other Carriers into agency
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadOtherCarrierNotInAgency
	''' 	</para>
    ''' </remarks>
	Public Function LoadOtherCarrierNotInAgency(request As LoadOtherCarrierNotInAgency.Request) As LoadOtherCarrierNotInAgency.Response Implements Interfaces.IAdministrationService.LoadOtherCarrierNotInAgency
		' Execute receives "LoadOtherCarrierNotInAgency". Its message types differ from
		' LoadAgencyOtherCarrier, so a request built for one method cannot be passed to the other.
		Return Execute(Of LoadOtherCarrierNotInAgency.Request, LoadOtherCarrierNotInAgency.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadOtherCarrierNotInAgency service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadOtherCarrierNotInAgency
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadOtherCarrierNotInAgency(request As LoadOtherCarrierNotInAgency.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadOtherCarrierNotInAgency
        ' This throws before the callback or state is used.
        Throw New NotImplementedException()
    End Function


    ''' <summary>
    '''   Ends asynchronous execution of the LoadOtherCarrierNotInAgency service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadOtherCarrierNotInAgency"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadOtherCarrierNotInAgency(ByVal e As System.IAsyncResult) As LoadOtherCarrierNotInAgency.Response Implements Interfaces.IAdministrationService.EndLoadOtherCarrierNotInAgency
        ' This always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function
#End Region

#End Region

#Region "Agency (Distributed Common Service)"

    ''' <summary>
    ''' Loads agency.  
    ''' </summary>
    ''' <param name="request">
    ''' Service request message. When Response property of
    ''' request is null only primary agency
    ''' attributes are returned.  By specifying the Response object with Breakout, BaseRate, etc properties, you can extract other agency
    ''' information. Allows you to load the entire agency, or pick and choose the 'parts' to load into memory.
    ''' </param>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadIndividualAgency
	''' 	</para>
	''' </remarks>
	Public Function LoadIndividualAgency(request As LoadAgency.Request) As LoadAgency.Response Implements Interfaces.IAdministrationService.LoadIndividualAgency
		' The method name LoadIndividualAgency differs from its message types, which are
		' LoadAgency.Request and LoadAgency.Response. Execute receives "LoadIndividualAgency".
		' Renaming the method to match the type name would change which operation is requested.
		Return Execute(Of LoadAgency.Request, LoadAgency.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    ''' Starts asynchronous execution of load agency service.
    ''' </summary>
    ''' <param name="request">
    ''' Service request message.
    ''' </param>
    ''' <param name="callback">
    '''  Called when the operation is complete.
    ''' </param>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadIndividualAgency
	''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadIndividualAgency(request As LoadAgency.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadIndividualAgency
        ' This throws before the request is read. The Response-property options described on
        ' LoadIndividualAgency apply only to the synchronous call.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Ends asynchronous execution of the load agency service. 
    ''' </summary>
    ''' <param name="e">
    ''' Must be same object that was returned earlier by a call 
    ''' to <see cref="BeginLoadIndividualAgency"/>.
    ''' </param>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadIndividualAgency
	''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadIndividualAgency(ByVal e As System.IAsyncResult) As LoadAgency.Response Implements Interfaces.IAdministrationService.EndLoadIndividualAgency
        ' This always throws, and e is not inspected.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Load RatingDisk Agency"
    ''' <summary>
    ''' Loads rating disk agency.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadRatingDisk
	''' 	</para>
    ''' </remarks>
	Public Function LoadRatingDisk(request As LoadRatingDisk.Request) As LoadRatingDisk.Response Implements Interfaces.IAdministrationService.LoadRatingDisk
		' Execute receives "LoadRatingDisk", taken from this method's own name.
		Return Execute(Of LoadRatingDisk.Request, LoadRatingDisk.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadRatingDisk service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadRatingDisk
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadRatingDisk(request As LoadRatingDisk.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadRatingDisk
        ' This throws immediately, and the callback is never invoked.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadRatingDisk service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadRatingDisk"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadRatingDisk(ByVal e As System.IAsyncResult) As LoadRatingDisk.Response Implements Interfaces.IAdministrationService.EndLoadRatingDisk
        ' This always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Agency Reimbursement (Distributed Common Services)"
    ''' <summary>
    ''' Saves agency reimbursement.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: SaveAgencyReimbursement
	''' 	</para>
    ''' </remarks>
    Public Function SaveAgencyReimbursement(request As SaveAgencyReimbursement.Request) As SaveAgencyReimbursement.Response Implements Interfaces.IAdministrationService.SaveAgencyReimbursement
		' This is a write operation. The method adds no retry or handling of its own, so whatever
		' Execute returns or throws reaches the caller directly. Execute receives
		' "SaveAgencyReimbursement".
		Return Execute(Of SaveAgencyReimbursement.Request, SaveAgencyReimbursement.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the SaveAgencyReimbursement service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: SaveAgencyReimbursement
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveAgencyReimbursement(request As SaveAgencyReimbursement.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginSaveAgencyReimbursement
        ' This throws before the request, callback or state is used, so nothing is saved through
        ' this path.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the SaveAgencyReimbursement service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginSaveAgencyReimbursement"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveAgencyReimbursement(ByVal e As System.IAsyncResult) As SaveAgencyReimbursement.Response Implements Interfaces.IAdministrationService.EndSaveAgencyReimbursement
        ' This always throws.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Loads agency Reimbursements
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadAgencyReimbursement
	''' 	</para>
    ''' </remarks>
	Public Function LoadAgencyReimbursement(request As LoadAgencyReimbursement.Request) As LoadAgencyReimbursement.Response Implements Interfaces.IAdministrationService.LoadAgencyReimbursement
		' Execute receives "LoadAgencyReimbursement". Load, save and delete are three separate
		' operations, each with its own message types.
		Return Execute(Of LoadAgencyReimbursement.Request, LoadAgencyReimbursement.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the LoadAgencyReimbursement service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadAgencyReimbursement
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyReimbursement(request As LoadAgencyReimbursement.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginLoadAgencyReimbursement
        ' This throws immediately, and the callback never runs.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the LoadAgencyReimbursement service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginLoadAgencyReimbursement"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyReimbursement(ByVal e As System.IAsyncResult) As LoadAgencyReimbursement.Response Implements Interfaces.IAdministrationService.EndLoadAgencyReimbursement
        ' This always throws NotImplementedException, and e is ignored.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Deletes Agency Reimbursement.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: DeleteAgencyReimbursement
	''' 	</para>
    ''' </remarks>
	Public Function DeleteAgencyReimbursement(request As DeleteAgencyReimbursement.Request) As DeleteAgencyReimbursement.Response Implements Interfaces.IAdministrationService.DeleteAgencyReimbursement
		' This is a delete operation. The request is passed to Execute unchanged, with no
		' confirmation or checks in this method.
		Return Execute(Of DeleteAgencyReimbursement.Request, DeleteAgencyReimbursement.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the DeleteAgencyReimbursement service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: DeleteAgencyReimbursement
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDeleteAgencyReimbursement(request As DeleteAgencyReimbursement.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginDeleteAgencyReimbursement
        ' This throws before the request is read, so nothing is deleted through this path.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the DeleteAgencyReimbursement service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginDeleteAgencyReimbursement"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndDeleteAgencyReimbursement(ByVal e As System.IAsyncResult) As DeleteAgencyReimbursement.Response Implements Interfaces.IAdministrationService.EndDeleteAgencyReimbursement
        ' This always throws.
        Throw New NotImplementedException()
    End Function
#End Region


#Region " Load Commissions Tree for Commission Validation"
    ''' <summary>
	''' Loads commissions for lob downloads agency tree in agency maintenance
	''' </summary>
	''' <remarks>
		''' 	<para>
		''' 	   Service Name: LoadCommissionsForValidation
		''' 	</para>
	''' </remarks>
	Public Function LoadCommissionsForValidation(request As LoadCommissionsForValidation.Request) As LoadCommissionsForValidation.Response Implements Interfaces.IAdministrationService.LoadCommissionsForValidation
		' Execute receives "LoadCommissionsForValidation". The type arguments repeat the
		' signature's request and response types.
		Return Execute(Of LoadCommissionsForValidation.Request, LoadCommissionsForValidation.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

	''' <summary>
	'''   Starts asynchronous execution of the LoadCommissionsForValidation service.
	''' </summary>
	''' <remarks>
	''' 	<para>
	''' 	   Service Name: LoadCommissionsForValidation
	''' 	</para>
	''' </remarks>
	<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
	Public Function BeginLoadCommissionsForValidation(request As LoadCommissionsForValidation.Request, _
		callback As System.AsyncCallback, _
		[object] As [Object]) As System.IAsyncResult _
			Implements Interfaces.IAdministrationService.BeginLoadCommissionsForValidation
		' This throws immediately, and the callback is never invoked.
		Throw New NotImplementedException()
	End Function

	''' <summary>
	'''   Ends asynchronous execution of the LoadCommissionsForValidation service. 
	''' </summary>
	''' <param name="e">
	'''   Must be same object that was returned earlier by a call to <see cref="BeginLoadCommissionsForValidation"/>.
	''' </param>
	<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
	Public Function EndLoadCommissionsForValidation(ByVal e As System.IAsyncResult) As LoadCommissionsForValidation.Response Implements Interfaces.IAdministrationService.EndLoadCommissionsForValidation
		' This always throws NotImplementedException, whatever e is.
		Throw New NotImplementedException()
	End Function

#End Region

#Region "Agency LOB Download (Distributed Common Services)"
    ''' <summary>
    ''' Saves agency LOBs downloaded by the agency
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: SaveAgencyLobDownload
	''' 	</para>
    ''' </remarks>
	Public Function SaveAgencyLobDownload(request As SaveAgencyLobDownload.Request) As SaveAgencyLobDownload.Response Implements Interfaces.IAdministrationService.SaveAgencyLobDownload
		' This is a write operation that receives "SaveAgencyLobDownload" as its service name.
		' Errors from Execute pass straight to the caller.
		Return Execute(Of SaveAgencyLobDownload.Request, SaveAgencyLobDownload.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the SaveAgencyLobDownload service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: SaveAgencyLobDownload
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveAgencyLobDownload(request As SaveAgencyLobDownload.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginSaveAgencyLobDownload
        ' This throws before the request, callback or state is used.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the SaveAgencyLobDownload service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginSaveAgencyLobDownload"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveAgencyLobDownload(ByVal e As System.IAsyncResult) As SaveAgencyLobDownload.Response Implements Interfaces.IAdministrationService.EndSaveAgencyLobDownload
        ' This always throws.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Save Agency EFT Account"
    ''' <summary>
    ''' Save Agency EFT Account.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: SaveEFTAccount
	''' 	</para>
    ''' </remarks>
	Public Function SaveEFTAccount(request As SaveEFTAccount.Request) As SaveEFTAccount.Response Implements Interfaces.IAdministrationService.SaveEFTAccount
		' Execute receives "SaveEFTAccount". Loading goes through LoadAgencyEFT and deleting
		' through DeleteEFTAccount, each with its own message types.
		Return Execute(Of SaveEFTAccount.Request, SaveEFTAccount.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

    ''' <summary>
    '''   Starts asynchronous execution of the SaveEFTAccount service.
    ''' </summary>
    ''' <remarks>
		''' 	<para>
		''' 	   Service Name: SaveEFTAccount
		''' 	</para>
    ''' </remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveEFTAccount(request As SaveEFTAccount.Request, _
        callback As System.AsyncCallback, _
        [object] As [Object]) As System.IAsyncResult _
            Implements Interfaces.IAdministrationService.BeginSaveEFTAccount
        ' This throws immediately, so nothing is saved through this path.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    '''   Ends asynchronous execution of the SaveEFTAccount service. 
    ''' </summary>
    ''' <param name="e">
    '''   Must be same object that was returned earlier by a call to <see cref="BeginSaveEFTAccount"/>.
    ''' </param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveEFTAccount(ByVal e As System.IAsyncResult) As SaveEFTAccount.Response Implements Interfaces.IAdministrationService.EndSaveEFTAccount
        ' This always throws NotImplementedException, and e is not inspected.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Delete Agency EFT Account"
    ''' <summary>
    ''' Deletes Agency EFT Account.
    ''' </summary>
    ''' <remarks>
	''' 	<para>
	''' 	   Service Name: DeleteEFTAccount
	''' 	</para>
    ''' </remarks>
	Public Function DeleteEFTAccount(request As DeleteEFTAccount.Request) As DeleteEFTAccount.Response Implements Interfaces.IAdministrationService.DeleteEFTAccount
		' Execute receives "DeleteEFTAccount". The request is passed on unchanged, and this method
		' adds no handling of the result.
		Return Execute(Of DeleteEFTAccount.Request, DeleteEFTAccount.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
	End Function

	''' <summary>
	'''   Starts asynchronous execution of the DeleteEFTAccount service.
	''' </summary>
	''' <remarks>
	''' 	<para>
	''' 	   Service Name: DeleteEFTAccount
	''' 	</para>
	''' </remarks>
	<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
	Public Function BeginDeleteEFTAccount(request As DeleteEFTAccount.Request,
		callback As System.AsyncCallback,
		[object] As [Object]) As System.IAsyncResult _
			Implements Interfaces.IAdministrationService.BeginDeleteEFTAccount
		' This throws before the request, callback or state is used, so nothing is deleted through
		' this path.
		Throw New NotImplementedException()
	End Function
#End Region


End Class

End Namespace
