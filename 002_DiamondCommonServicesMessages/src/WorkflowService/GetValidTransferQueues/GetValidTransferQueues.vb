Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Workflow

Namespace WorkflowService.GetValidTransferQueues

	''' <summary>
	''' DataMember on an auto-property with no Name uses the property name, so renaming UsersId or
	''' AgencyId changes the wire contract. AgencyId stays in the contract although its value is
	''' ignored.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Public Properties "

		''' <summary>
		''' Identifies which queues are valid based on the user
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property UsersId As Integer

		''' <summary>
		''' This value is ignored
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		<Obsolete("This property is no longer in use.")>
		Public Property AgencyId As Integer

		#End Region

	End Class

	''' <summary>
	''' Returns the WorkflowQueue list
	''' </summary>
	<DataContract()>
	<KnownType(GetType(WorkflowQueue))>
	Public Class ResponseData

		#Region " Public Properties "

		''' <summary>
		''' Has no initializer or lazy getter, so callers must expect Nothing.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property WorkflowQueues As InsCollection(Of WorkflowQueue)

		#End Region

	End Class

	''' <summary>
	'''  Returns a list of Queues
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="GetValidTransferQueues.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Returns a list of Queues
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="GetValidTransferQueues.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
