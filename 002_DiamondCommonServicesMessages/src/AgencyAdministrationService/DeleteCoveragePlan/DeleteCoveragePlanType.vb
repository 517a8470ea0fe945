' Defines the messages for deleting one coverage plan. The request carries a coverage plan ID and
' an agency ID, and the response carries a success flag. Each payload class is a data contract
' whose private fields are serialized under the names given in DataMember, not under the property
' names. The Request and Response message classes pass these payloads to the generic bases as type
' arguments.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages

Namespace AgencyAdministrationService.DeleteCoveragePlan
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' EmitDefaultValue False leaves a zero ID out of the message, and the receiver then reads
		''' 0, so an unset ID and an ID of 0 arrive the same way.
		''' </summary>
		<DataMember(Name:="CoveragePlanID", EmitDefaultValue:=False)>
		Private m_CoveragePlanID As Integer

		<DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
		Private m_AgencyID As Integer

		Public Property CoveragePlanID() As Integer
			Get
				Return m_CoveragePlanID
			End Get
			Set(ByVal value As Integer)
				m_CoveragePlanID = value
			End Set
		End Property

		Public Property AgencyID() As Integer
			Get
				Return m_AgencyID
			End Get
			Set(ByVal value As Integer)
				m_AgencyID = value
			End Set
		End Property

	End Class


	''' <summary>
	''' response data that will be placed the <see cref="Response.Payload"/>
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class ResponseData : Inherits ResponseDataBase

		''' <summary>
		''' A False value is never written. A receiver that finds the member missing keeps the
		''' Boolean default, so it still reads False.
		''' </summary>
		<DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
		Private m_OperationSuccessful As Boolean

		Public Property OperationSuccessful() As Boolean
			Get
				Return m_OperationSuccessful
			End Get
			Set(ByVal value As Boolean)
				m_OperationSuccessful = value
			End Set
		End Property

	End Class

	''' <summary>
	''' The wrapper name sets the element that wraps the message body, so service and client must
	''' agree on it.
	''' </summary>
	<MessageContract(WrapperName:="DeleteCoveragePlan.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="DeleteCoveragePlan.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
