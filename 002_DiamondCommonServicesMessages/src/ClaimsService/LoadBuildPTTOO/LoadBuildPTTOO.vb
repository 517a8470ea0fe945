Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.LoadBuildPTTOO
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract(), KnownType(GetType(TransactionPTTOOLink))>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="PTTOOLinks", EmitDefaultValue:=False)>
        Private m_PTTOOLinks As InsCollection(Of TransactionPTTOOLink)

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property PTTOOLinks As InsCollection(Of TransactionPTTOOLink)
            Get
                ' Creates an empty collection on first read, so callers can add links without a
                ' null check. Reading this before sending causes an empty collection to be
                ' written, because EmitDefaultValue drops only Nothing.
                If m_PTTOOLinks Is Nothing Then m_PTTOOLinks = New InsCollection(Of TransactionPTTOOLink)
                Return m_PTTOOLinks
            End Get
            Set(value As InsCollection(Of TransactionPTTOOLink))
                m_PTTOOLinks = value
            End Set
        End Property

#Region "OnSerializing"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'OnSerializing() gets added in data structures
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'OnSerialized() gets added in data structures
        End Sub

        ''' <summary>
        ''' The field is still Nothing here if PTTOOLinks was absent from the message. The getter
        ''' above covers that on first read.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'OnDeserialized() gets added to client constructor
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' MessageData items are contained in ResponseBase
    ''' </summary>
    <DataContract(), KnownType(GetType(PayeePTTOOItems))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Attributes
        <DataMember(Name:="PayeePTTOOItems", EmitDefaultValue:=False)>
        Private m_PayeePTTOOItems As InsCollection(Of PayeePTTOOItems)

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property PayeePTTOOItems As InsCollection(Of PayeePTTOOItems)
            Get
                ' Callers always get a list, never Nothing, even when the service sent no items.
                ' Reading this on the sending side turns an omitted element into an empty one.
                If m_PayeePTTOOItems Is Nothing Then m_PayeePTTOOItems = New InsCollection(Of PayeePTTOOItems)
                Return m_PayeePTTOOItems
            End Get
            Set(value As InsCollection(Of PayeePTTOOItems))
                m_PayeePTTOOItems = value
            End Set
        End Property

#Region "OnSerializing"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'OnSerializing() gets added in data structures
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'OnSerialized() gets added in data structures
        End Sub

        ''' <summary>
        ''' As in the request, a missing PayeePTTOOItems leaves the field Nothing until the getter
        ''' first runs.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'OnDeserialized() gets added to client constructor
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' MessageData is contained in RequestBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadBuildPTTOO.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadBuildPTTOO.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
