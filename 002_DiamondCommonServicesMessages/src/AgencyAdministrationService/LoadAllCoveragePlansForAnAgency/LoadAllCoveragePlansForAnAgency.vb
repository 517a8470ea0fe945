' Loads every coverage plan for one agency ID and returns them as a collection of
' AgencyCoveragePlan. That type is registered as known on the response. The response's
' serialization callbacks are empty and change nothing. The message classes bind the payloads into
' the generic bases under LoadAllCoveragePlansForAnAgency wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.LoadAllCoveragePlansForAnAgency
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' Omitted from the message when 0.
		''' </summary>
		<DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
		Private m_AgencyID As Integer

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
    <KnownType(GetType(AgencyCoveragePlan))>
	Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is not written and deserializes as Nothing. An agency with no plans
        ''' can still be told apart by sending an empty collection, which is written.
        ''' </summary>
        <DataMember(Name:="AgencyCoveragePlans", EmitDefaultValue:=False)>
        Private m_AgencyCoveragePlans As InsCollection(Of AgencyCoveragePlan)

        Public Property AgencyCoveragePlans() As InsCollection(Of AgencyCoveragePlan)
            Get
                Return m_AgencyCoveragePlans
            End Get
            Set(ByVal value As InsCollection(Of AgencyCoveragePlan))
                m_AgencyCoveragePlans = value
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
    ''' The wrapper names must match between this library and the service it talks to.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAllCoveragePlansForAnAgency.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAllCoveragePlansForAnAgency.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
