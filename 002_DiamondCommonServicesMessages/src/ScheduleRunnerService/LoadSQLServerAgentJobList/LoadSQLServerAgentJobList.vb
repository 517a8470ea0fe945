' Defines the message pair for a call that needs no input beyond the shared request base and
' returns a collection of SQL Server Agent jobs. The response payload holds that collection in one
' field, serialized under the name AgentJobs, and each message contract takes its wrapper name
' from the operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ScheduleRunner

Namespace ScheduleRunnerService.LoadSQLServerAgentJobList

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>
    ''' SQLServerAgentJob is registered as a known type for this contract, so the serializer accepts
    ''' instances of it inside the collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(SQLServerAgentJob))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing collection is left out of the message and the
        ''' receiver's property then returns Nothing rather than an empty collection. An empty but
        ''' non-Nothing collection is still written.
        ''' </summary>
        <DataMember(Name:="AgentJobs", EmitDefaultValue:=False)> Private m_AgentJobs As InsCollection(Of SQLServerAgentJob)

        Public Property AgentJobs As InsCollection(Of SQLServerAgentJob)
            Get
                Return m_AgentJobs
            End Get
            Set(value As InsCollection(Of SQLServerAgentJob))
                m_AgentJobs = value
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

    <MessageContract(WrapperName:="LoadSQLServerAgentJobList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadSQLServerAgentJobList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
