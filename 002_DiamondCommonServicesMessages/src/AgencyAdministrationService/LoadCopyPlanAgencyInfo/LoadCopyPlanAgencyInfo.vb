' Requests agency information used for copying plans, filtered by a LOB ID, and returns a
' collection of CopyPlanAgencyInfo. That type is registered as known on the response. The
' response's serialization callbacks have empty bodies. The message classes bind the payloads
' under LoadCopyPlanAgencyInfo wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.LoadCopyPlanAgencyInfo
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' A LOB ID of 0 is omitted, so 0 and unset arrive alike.
		''' </summary>
		<DataMember(Name:="LobID", EmitDefaultValue:=False)>
		Private m_LobID As Integer

		Public Property LobID() As Integer
			Get
				Return m_LobID
			End Get
			Set(ByVal value As Integer)
				m_LobID = value
			End Set
		End Property


    End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(CopyPlanAgencyInfo))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is omitted and comes back as Nothing, not as an empty collection.
        ''' </summary>
        <DataMember(Name:="CopyPlanAgencyInfo", EmitDefaultValue:=False)>
        Private m_CopyPlanAgencyInfo As InsCollection(Of CopyPlanAgencyInfo)

        Public Property CopyPlanAgencyInfo() As InsCollection(Of CopyPlanAgencyInfo)
            Get
                Return m_CopyPlanAgencyInfo
            End Get
            Set(ByVal value As InsCollection(Of CopyPlanAgencyInfo))
                m_CopyPlanAgencyInfo = value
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
    ''' The wrapper names identify this operation's request and response elements.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCopyPlanAgencyInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadCopyPlanAgencyInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
