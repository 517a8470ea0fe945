' Declares the WCF request and response message contracts for loading agency reimbursement, each
' wrapping this namespace's RequestData or ResponseData through the generic base classes.
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports Diamond.Common.Objects
Imports Provider = Diamond.Common.Objects.Policy.Agency


Namespace AdministrationService.LoadAgencyReimbursement

	<MessageContract(WrapperName:="LoadAgencyReimbursement.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadAgencyReimbursement.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
