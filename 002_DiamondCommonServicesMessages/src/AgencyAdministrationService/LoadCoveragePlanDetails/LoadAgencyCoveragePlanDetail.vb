' Loads the details of one agency coverage plan, identified by plan ID, version ID and connection
' ID, and returns them as a collection of AgencyCoveragePlanDetail. All three request IDs are
' omitted from the message when 0. The response registers its element type as known, and its
' callbacks are empty. The message classes bind the payloads to the generic bases under
' LoadCoveragePlanDetails wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.LoadCoveragePlanDetails
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' Omitted when 0; the receiver then reads 0.
		''' </summary>
		<DataMember(Name:="CoveragePlanID", EmitDefaultValue:=False)>
		Private m_CoveragePlanID As Integer

		''' <summary>
		''' Same zero-omission rule as the plan ID.
		''' </summary>
		<DataMember(Name:="VersionID", EmitDefaultValue:=False)>
		Private m_VersionID As Integer

		''' <summary>
		''' Same zero-omission rule; a connection ID of 0 cannot be told apart from an unset one.
		''' </summary>
		<DataMember(Name:="ConnectionID", EmitDefaultValue:=False)>
		Private m_ConnectionID As Integer

		Public Property CoveragePlanID() As Integer
			Get
				Return m_CoveragePlanID
			End Get
			Set(ByVal value As Integer)
				m_CoveragePlanID = value
			End Set
		End Property

		Public Property VersionID() As Integer
			Get
				Return m_VersionID
			End Get
			Set(ByVal value As Integer)
				m_VersionID = value
			End Set
		End Property

		Public Property ConnectionID() As Integer
			Get
				Return m_ConnectionID
			End Get
			Set(ByVal value As Integer)
				m_ConnectionID = value
			End Set
		End Property

	End Class

	''' <summary>
	''' response data that will be placed the <see cref="Response.Payload"/>
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	<KnownType(GetType(AgencyCoveragePlanDetail))>
	Public Class ResponseData : Inherits ResponseDataBase

		''' <summary>
		''' A Nothing collection is not written and is read back as Nothing.
		''' </summary>
		<DataMember(Name:="AgencyCoveragePlanDetails", EmitDefaultValue:=False)>
		Private m_AgencyCoveragePlanDetails As InsCollection(Of AgencyCoveragePlanDetail)

		Public Property AgencyCoveragePlanDetails() As InsCollection(Of AgencyCoveragePlanDetail)
			Get
				Return m_AgencyCoveragePlanDetails
			End Get
			Set(ByVal value As InsCollection(Of AgencyCoveragePlanDetail))
				m_AgencyCoveragePlanDetails = value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

	End Class

    ''' <summary>
    ''' The wrapper names pair request and response for LoadCoveragePlanDetails.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCoveragePlanDetails.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadCoveragePlanDetails.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
