' Defines the message contracts for the ResubmitToDMVLoad operation. The request carries only a
' policy id. The response returns DMV report results, report items and transaction reasons.
' RequestData and ResponseData are carried inside the Request and Response envelopes, which
' inherit the generic request and response bases. Because every data member sets EmitDefaultValue
' to False, a zero id or a Nothing collection is left out of the message and reads back as its
' default.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.DMV
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace DMVService.ResubmitToDMVLoad

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is not written to the message, and a missing element deserializes back
        ''' to 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(DMVReportItem))>
    <KnownType(GetType(ReportItem))>
    <KnownType(GetType(TransactionReason))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Results has no lazy initialisation, so it can still be Nothing after deserialization
        ''' when the sender omitted it.
        ''' </summary>
        <DataMember(Name:="Results", EmitDefaultValue:=False)>
        Private m_Results As InsCollection(Of DMVReportItem)

        ''' <summary>
        ''' The serializer fills this field directly, which is why Items can be read-only and still
        ''' round-trip.
        ''' </summary>
        <DataMember(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As InsCollection(Of ReportItem)

        Public Property Results As InsCollection(Of DMVReportItem)
            Get
                Return m_Results
            End Get
            Set(ByVal value As InsCollection(Of DMVReportItem))
                m_Results = value
            End Set
        End Property

        ''' <summary>
        ''' Created on first read, so callers can add items without a null check. A response built
        ''' this way always emits an Items element, even an empty one, once the getter has been
        ''' touched.
        ''' </summary>
        Public ReadOnly Property Items As InsCollection(Of ReportItem)
            Get
                If m_Items Is Nothing Then m_Items = New InsCollection(Of ReportItem)
                Return m_Items
            End Get
        End Property

        ''' <summary>
        ''' The auto-property's hidden backing field is serialized under the name
        ''' TransactionReasons, and it stays Nothing unless it is assigned.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property TransactionReasons As InsCollection(Of TransactionReason)


        ''' <summary>
        ''' The serialization hooks have no body, so serializing and deserializing leave the fields
        ''' exactly as the serializer sets them.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="ResubmitToDMVLoad.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ResubmitToDMVLoad.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
