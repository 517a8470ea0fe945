Imports System.Collections.ObjectModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Objects

Namespace AdministrationService.RemoveWorkflowQueuesFromSecurityGroup

	''' <summary>
	''' This class holds the Request Data for the RemoveWorkflowQueuesFromSecurityGroup API Service.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Exposed Methods and Functions "

		''' <summary>
		''' Gets or Sets the Security Group Identifier.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property SecurityGroupId As Int32

		''' <summary>
		''' Gets or Sets the Workflow Queue Identifiers
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property WorkflowQueueIdentifiers As Collection(Of Int32)

#End Region

	End Class

	''' <summary>
	''' This class holds the Response Data for the RemoveWorkflowQueuesFromSecurityGroup API Service.
	''' </summary>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Exposed Methods and Functions "

		''' <summary>
		''' Gets or Sets the Result from the Service.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Result As Boolean

#End Region

	End Class

	''' <summary>
	''' This class holds the Request Message for the RemoveWorkflowQueuesFromSecurityGroup API Service.
	''' </summary>
	<MessageContract(WrapperName:="RemoveWorkflowQueuesFromSecurityGroup.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the RemoveWorkflowQueuesFromSecurityGroup API Service.
	''' </summary>
	<MessageContract(WrapperName:="RemoveWorkflowQueuesFromSecurityGroup.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
