' Declares a WCF service contract of three synchronous request/response operations for an agency
' information import session. Each request and response type sits under a class named after its
' operation in the Messages namespace.
#Region " Option"
Option Explicit On
Option Strict On
Option Infer On
Imports Diamond.Common.Services.Messages
#End Region

#Region " Imports"
Imports System.ServiceModel
#End Region

Namespace Global.Diamond.Common.Services.Interfaces

	<ServiceContract()>
	<DataContractFormat()>
	Public Interface IAgencyInformationImportService
		Inherits IServiceBaseWithIDisposable

		<OperationContract()>
		Function FinalizeSession(ByVal request As AgencyInformationImportService.FinalizeSession.Request) As AgencyInformationImportService.FinalizeSession.Response

		''' <summary>
		''' The contract enforces no order among session initialization, node import and
		''' finalization, and has no Begin/End forms.
		''' </summary>
		<OperationContract()>
		Function ImportNode(ByVal request As AgencyInformationImportService.ImportNode.Request) As AgencyInformationImportService.ImportNode.Response

		<OperationContract()>
		Function InitializeSession(ByVal request As AgencyInformationImportService.InitializeSession.Request) As AgencyInformationImportService.InitializeSession.Response

	End Interface


End Namespace
