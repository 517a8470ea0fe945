' Carries a lookup of a policy's email queue history. RequestData names a policy and image number,
' ResponseData returns a collection of EmailQueue entries, and Request and Response wrap each
' under a named message contract. As everywhere in these messages, EmitDefaultValue False keeps 0,
' False and Nothing off the wire, and receivers see those defaults when an element is missing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace PrintingService.LoadEmailQueueHistory

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both ids are Integers, so an id of 0 is omitted and cannot be told apart from one never
        ''' set.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' EmailQueue is registered as a known type for the collection's elements.
    ''' </summary>
    <DataContract, KnownType(GetType(Objects.Printing.EmailQueue))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A reply without this element leaves EmailQueueHistory as Nothing, while an empty
        ''' collection is written and read back empty.
        ''' </summary>
        <DataMember(Name:="EmailQueueHistory", EmitDefaultValue:=False)>
        Private m_EmailQueueHistory As InsCollection(Of Objects.Printing.EmailQueue)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property EmailQueueHistory As Objects.InsCollection(Of Objects.Printing.EmailQueue)
            Get
                Return m_EmailQueueHistory
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Printing.EmailQueue))
                m_EmailQueueHistory = value
            End Set
        End Property

        ''' <summary>
        ''' Invoked by the serializer before writing, after writing and after reading, without
        ''' altering any field.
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

    ''' <summary>
    ''' The wrapper names on these two classes identify the message pair on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="LoadEmailQueueHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadEmailQueueHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
