' Holds the response payload for listing schedules, which is a collection of DataItem entries,
' along with the request and response message wrappers. The request builds its payload at
' construction, so callers can fill it in directly.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects


Namespace ScheduleRunnerService.LoadScheduleList

    <DataContract()>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer reads and writes this field, not the property. A collection that was
        ''' never touched through the getter therefore stays Nothing and is left out of the message.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)> Private m_DataItems As InsCollection(Of DataItem)

        Public ReadOnly Property DataItems As InsCollection(Of DataItem)
            Get
                ' The collection is created on first read, so the property never returns Nothing.
                ' A response that arrived without DataItems yields an empty collection here,
                ' because deserialization does not run constructors.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of DataItem)
                Return m_DataItems
            End Get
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


    <MessageContract(WrapperName:="LoadScheduleList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Creates the payload up front, so the request is never sent with a Nothing RequestData
        ''' unless a caller replaces it.
        ''' </summary>
        Public Sub New()
            RequestData = New RequestData
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadScheduleList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
