' Defines the request and response data for the load-configuration-list call. The request has no
' members of its own, and the response returns a collection of Objects.DMV.Report items.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DMVService.LoadConfigurationList
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract(), KnownType(GetType(Objects.DMV.Report))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As Objects.InsCollection(Of Objects.DMV.Report)

        ''' <summary>
        ''' Read-only to callers. The serializer fills m_Items directly, and the getter creates an
        ''' empty collection when none was received, so callers add items to the returned collection
        ''' instead of replacing it.
        ''' </summary>
        Public ReadOnly Property Items As Objects.InsCollection(Of Objects.DMV.Report)
            Get
                If m_Items Is Nothing Then m_Items = New Objects.InsCollection(Of Objects.DMV.Report)
                Return m_Items
            End Get
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadConfigurationList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadConfigurationList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
