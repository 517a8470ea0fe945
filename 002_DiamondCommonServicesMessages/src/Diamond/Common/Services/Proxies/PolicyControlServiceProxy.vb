Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports LoadNotificationRecordsMessages = Diamond.Common.Services.Messages.PolicyControlService.LoadNotificationRecords
Imports LoadPolicyChecklistMessages = Diamond.Common.Services.Messages.PolicyControlService.LoadPolicyChecklist
Imports GetIdFromPolicyNumberMessages = Diamond.Common.Services.Messages.PolicyControlService.GetIdFromPolicyNumber
Imports GetLimitedPolicyDataMessages = Diamond.Common.Services.Messages.PolicyControlService.GetLimitedPolicyData
Imports GetPolicyDataMessages = Diamond.Common.Services.Messages.PolicyControlService.GetPolicyData
Imports LoadPolicyChecklistDashboardMessages = Diamond.Common.Services.Messages.PolicyControlService.LoadPolicyChecklistDashboard
Imports SavePolicyChecklistItemsMessages = Diamond.Common.Services.Messages.PolicyControlService.SavePolicyChecklistItems
Imports SetFirstWrittenDateMessages = Diamond.Common.Services.Messages.PolicyControlService.SetFirstWrittenDate
Imports System.Reflection
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Proxies

	''' <summary>
	''' Client-side proxy for IPolicyControlService. It has no convenience overloads. Every
	''' operation takes and returns its message types directly and forwards them through Execute.
	''' </summary>
	Public Class PolicyControlServiceProxy
		Inherits ProxyBase
		Implements IPolicyControlService

#Region " IPolicyControlService Implementation "

#Region "Set First Written Date"

		''' <summary>
		''' Passes the request unchanged to ProxyBase.Execute, typed by this operation's own Request
		''' and Response message classes, and returns what Execute returns. No null check or
		''' validation of the request happens in this class.
		''' </summary>
		Public Function SetFirstWrittenDate(request As SetFirstWrittenDateMessages.Request) As SetFirstWrittenDateMessages.Response Implements IPolicyControlService.SetFirstWrittenDate
			' As in the notes proxy, the operation name is the reflected name of this method.
			' Renaming the method changes what Execute receives.
			Return Me.Execute(Of SetFirstWrittenDateMessages.Request, SetFirstWrittenDateMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' EditorBrowsable Never hides this from IntelliSense, but it stays public and callable. It
		''' exists so the class satisfies the Begin/End pair declared on IPolicyControlService. The
		''' bracketed [Object] is the keyword escaped for use as a parameter name.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSetFirstWrittenDate(request As SetFirstWrittenDateMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements IPolicyControlService.BeginSetFirstWrittenDate
			' Any call throws NotImplementedException at once, so no IAsyncResult is ever
			' produced. Callers must use the synchronous SetFirstWrittenDate instead.
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSetFirstWrittenDate(e As IAsyncResult) As SetFirstWrittenDateMessages.Response Implements IPolicyControlService.EndSetFirstWrittenDate
			' Since BeginSetFirstWrittenDate never returns, this class never gives out an
			' IAsyncResult to pass here. A call still throws the same exception.
			Throw New NotImplementedException()
		End Function

#End Region

#Region "Get Id From PolicyNumber"
		''' <summary>
		''' The Implements clause binds this method to the interface member, but the string sent to
		''' Execute comes from the method's own name. Both names therefore have to stay identical:
		''' here Execute receives "GetIdFromPolicyNumber".
		''' </summary>
		Public Function GetIdFromPolicyNumber(request As GetIdFromPolicyNumberMessages.Request) As GetIdFromPolicyNumberMessages.Response Implements IPolicyControlService.GetIdFromPolicyNumber
			Return Me.Execute(Of GetIdFromPolicyNumberMessages.Request, GetIdFromPolicyNumberMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginGetIdFromPolicyNumber(request As GetIdFromPolicyNumberMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements IPolicyControlService.BeginGetIdFromPolicyNumber
			' Same as the SetFirstWrittenDate pair: the call throws immediately, so only the
			' synchronous GetIdFromPolicyNumber returns a response.
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndGetIdFromPolicyNumber(e As IAsyncResult) As GetIdFromPolicyNumberMessages.Response Implements IPolicyControlService.EndGetIdFromPolicyNumber
			' Unreachable with a result from this class, because BeginGetIdFromPolicyNumber never
			' hands out an IAsyncResult.
			Throw New NotImplementedException()
		End Function
#End Region

#Region "Get Limited Policy Data"
		''' <summary>
		''' Only SetFirstWrittenDate and GetIdFromPolicyNumber have Begin/End members in this class.
		''' The operations from here down are synchronous methods only. If an async pair were added
		''' to the interface for one of them, matching members would also be needed here for the
		''' class to compile.
		''' </summary>
		Public Function GetLimitedPolicyData(request As GetLimitedPolicyDataMessages.Request) As GetLimitedPolicyDataMessages.Response Implements IPolicyControlService.GetLimitedPolicyData
			' The two type arguments must name this operation's own message classes. Copying the
			' line from another region without changing them would pair this call with the wrong
			' request and response types. The reflected name sent here is "GetLimitedPolicyData".
			Return Me.Execute(Of GetLimitedPolicyDataMessages.Request, GetLimitedPolicyDataMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

#End Region

#Region "Get Policy Data"

		Public Function GetPolicyData(request As GetPolicyDataMessages.Request) As GetPolicyDataMessages.Response Implements IPolicyControlService.GetPolicyData
			' Forwards to Execute with the operation name "GetPolicyData", taken from this method
			' at run time.
			Return Me.Execute(Of GetPolicyDataMessages.Request, GetPolicyDataMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

#End Region

#Region "Save PolicyChecklist Items"

		Public Function SavePolicyChecklistItems(request As SavePolicyChecklistItemsMessages.Request) As SavePolicyChecklistItemsMessages.Response Implements IPolicyControlService.SavePolicyChecklistItems
			' Forwards the checklist items to save unchanged. The operation name Execute receives
			' is "SavePolicyChecklistItems".
			Return Me.Execute(Of SavePolicyChecklistItemsMessages.Request, SavePolicyChecklistItemsMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

#End Region

#Region "Load Policy Checklist"

		Public Function LoadPolicyChecklist(request As LoadPolicyChecklistMessages.Request) As LoadPolicyChecklistMessages.Response Implements IPolicyControlService.LoadPolicyChecklist
			' Forwards to Execute with "LoadPolicyChecklist". Its messages are a separate
			' namespace from the dashboard variant below, so the two types are not
			' interchangeable.
			Return Me.Execute(Of LoadPolicyChecklistMessages.Request, LoadPolicyChecklistMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

#End Region

#Region "Load Policy Checklist Dashboard"

		Public Function LoadPolicyChecklistDashboard(request As LoadPolicyChecklistDashboardMessages.Request) As LoadPolicyChecklistDashboardMessages.Response Implements IPolicyControlService.LoadPolicyChecklistDashboard
			' Forwards to Execute with "LoadPolicyChecklistDashboard", using the
			' dashboard-specific Request and Response types.
			Return Me.Execute(Of LoadPolicyChecklistDashboardMessages.Request, LoadPolicyChecklistDashboardMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

#End Region

#Region "Load Notification Records"

		Public Function LoadNotificationRecords(request As LoadNotificationRecordsMessages.Request) As LoadNotificationRecordsMessages.Response Implements IPolicyControlService.LoadNotificationRecords
			' Forwards to Execute with "LoadNotificationRecords". As with every operation here,
			' the result is whatever Execute returns, with no post-processing.
			Return Me.Execute(Of LoadNotificationRecordsMessages.Request, LoadNotificationRecordsMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

#End Region

#End Region

#Region " ProxyBase Overrides "

		''' <summary>
		''' The literal names are passed to GetBusinessObjectInternal as written, along with the
		''' operation name. Nothing in this class checks them.
		''' </summary>
		Protected Overrides Function GetBusinessObject(methodName As String) As Object
			' The three literals are fixed for every operation of this proxy, so only methodName
			' changes from call to call. IPolicyControlService is supplied as the type argument,
			' and methodName is passed through unchanged as the fourth argument.
			Return Me.GetBusinessObjectInternal(Of IPolicyControlService)(
			  "PolicyControlService",
			  "Diamond.Services",
			  "Diamond.Services.PolicyControlService",
			  methodName
			)
		End Function

#End Region

	End Class

End Namespace
