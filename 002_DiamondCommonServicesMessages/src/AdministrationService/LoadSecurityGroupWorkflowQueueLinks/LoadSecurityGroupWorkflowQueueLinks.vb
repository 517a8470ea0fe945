#Region " Imports "

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Services.Objects
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports System.Runtime.Serialization

#End Region

Namespace AdministrationService.LoadSecurityGroupWorkflowQueueLinks

#Region " Response Data "

	''' <summary>
	''' The known type lets the serializer resolve the link items in Items. Items has no lazy
	''' default, so it stays Nothing when the response carried no collection.
	''' </summary>
	<DataContract()> <KnownType(GetType(SecurityGroupWorkflowQueueLink))>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Exposed Methods and Functions "

		''' <summary>
		''' Gets or Sets the collection of Workflow Queue Links.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Items As InsCollection(Of SecurityGroupWorkflowQueueLink)

#End Region

	End Class

#End Region

	''' <summary>
	''' This class holds the Request Message for the LoadSecurityGroupWorkflowQueueLinks API Service.
	''' </summary>
	<MessageContract(WrapperName:="LoadSecurityGroupWorkflowQueueLinks.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the LoadSecurityGroupWorkflowQueueLinks API Service.
	''' </summary>
	<MessageContract(WrapperName:="LoadSecurityGroupWorkflowQueueLinks.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
