' Carries a request to delete future events on a policy and returns the outcome for each item.
' RequestData names the policy, the event type and number, an untyped error slot and whether an
' automatic process is deleting. ResponseData returns an InsCollection of DataItem, and each
' DataItem holds only a Successful flag. Request and Response wrap these under the
' DeleteFutureEvents.Request and DeleteFutureEvents.Response elements. Unlike the request data,
' both response types derive from InsObject rather than ResponseDataBase.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer On

#End Region

Imports System.Runtime.Serialization
Imports System.ServiceModel

#Region " DeleteFutureEvents "

Namespace PolicyService.DeleteFutureEvents

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Every integer member here uses EmitDefaultValue False, so a zero is not written and the
        ''' receiver reads zero back from the absent element. On the wire, zero and not set look the
        ''' same.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="FutureEventsTypeId", EmitDefaultValue:=False)>
        Private m_FutureEventsTypeId As Integer
        Public Property FutureEventsTypeId() As Integer
            Get
                Return Me.m_FutureEventsTypeId
            End Get
            Set(value As Integer)
                Me.m_FutureEventsTypeId = value
            End Set
        End Property

        <DataMember(Name:="FutureEventsNum", EmitDefaultValue:=False)>
        Private m_FutureEventsNum As Integer
        Public Property FutureEventsNum() As Integer
            Get
                Return Me.m_FutureEventsNum
            End Get
            Set(value As Integer)
                Me.m_FutureEventsNum = value
            End Set
        End Property

        ''' <summary>
        ''' This member is typed as Object, so any value assigned must be a type the
        ''' DataContractSerializer can resolve at runtime, such as a primitive or a known type.
        ''' Otherwise serializing the request fails.
        ''' </summary>
        <DataMember(Name:="udtError", EmitDefaultValue:=False)>
        Private m_udtError As Object
        Public Property udtError() As Object
            Get
                Return Me.m_udtError
            End Get
            Set(value As Object)
                Me.m_udtError = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is omitted from the message, so only a True value travels.
        ''' </summary>
        <DataMember(Name:="DeleteByAutomaticProcess", EmitDefaultValue:=False)>
        Private m_DeleteByAutomaticProcess As Boolean
        Public Property DeleteByAutomaticProcess() As Boolean
            Get
                Return Me.m_DeleteByAutomaticProcess
            End Get
            Set(value As Boolean)
                Me.m_DeleteByAutomaticProcess = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class DataItem
        Inherits Objects.InsObject

        <DataMember(Name:="Successful", EmitDefaultValue:=False)>
        Private m_Successful As Boolean
        Public Property Successful() As Boolean
            Get
                Return Me.m_Successful
            End Get
            Set(value As Boolean)
                Me.m_Successful = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers DataItem so the serializer can write and read the items inside
    ''' DataItems.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits Objects.InsObject

        ''' <summary>
        ''' This collection may be Nothing. With EmitDefaultValue off, an unset collection is
        ''' omitted entirely, and the receiver gets Nothing rather than an empty collection.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As Objects.InsCollection(Of DataItem)
        Public Property DataItems() As Objects.InsCollection(Of DataItem)
            Get
                Return Me.m_DataItems
            End Get
            Set(value As Objects.InsCollection(Of DataItem))
                Me.m_DataItems = value
            End Set
        End Property

#Region " On Serialization Methods "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="DeleteFutureEvents.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="DeleteFutureEvents.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
