' Defines the messages for loading reinsurance policy names filtered by treaty, layer number and
' policy status. The response returns a collection of ReinsurancePolicyName objects and a success
' flag. Each data class is the type argument of the generic request or response base, and both
' classes declare serialization callbacks.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadReinsurancePolicyNames
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three filters are Integers with EmitDefaultValue off, so a filter left at 0 is not
        ''' written and the service reads it as 0; a 0 cannot be told apart from a filter that was
        ''' never set.
        ''' </summary>
        <DataMember(Name:="TreatyId", EmitDefaultValue:=False)> Private m_TreatyId As Integer
        ''' <summary>
        ''' For example, a request with TreatyId 12 and TreatyLayerNum 0 writes a TreatyId element
        ''' but no TreatyLayerNum element, and the receiver sees layer 0.
        ''' </summary>
        <DataMember(Name:="TreatyLayerNum", EmitDefaultValue:=False)> Private m_TreatyLayerNum As Integer
        <DataMember(Name:="ReinsurancePolicyStatusId", EmitDefaultValue:=False)> Private m_ReinsurancePolicyStatusId As Integer

        Public Property TreatyId() As Integer
            Get
                Return Me.m_TreatyId
            End Get
            Set(value As Integer)
                Me.m_TreatyId = value
            End Set
        End Property

        Public Property TreatyLayerNum() As Integer
            Get
                Return Me.m_TreatyLayerNum
            End Get
            Set(value As Integer)
                Me.m_TreatyLayerNum = value
            End Set
        End Property

        Public Property ReinsurancePolicyStatusId() As Integer
            Get
                Return Me.m_ReinsurancePolicyStatusId
            End Get
            Set(value As Integer)
                Me.m_ReinsurancePolicyStatusId = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these in a fixed order: OnSerializing before writing, OnSerialized
        ''' after writing, OnDeserializing before fields are read and OnDeserialized after; each
        ''' body is empty, so no field changes at any stage.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserializing()> Friend Sub OnDeserializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' KnownType registers ReinsurancePolicyName with the serializer so items of that type in the
    ''' collection can be written and read.
    ''' </summary>
    <DataContract(), KnownType(GetType(ReinsurancePolicyName))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is omitted and reads back as Nothing rather than as an empty
        ''' collection.
        ''' </summary>
        <DataMember(Name:="ReinsurancePolicyNames", EmitDefaultValue:=False)> Private m_ReinsurancePolicyNames As Diamond.Common.Objects.InsCollection(Of ReinsurancePolicyName)
        ''' <summary>
        ''' False is omitted from the message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property ReinsurancePolicyNames() As Diamond.Common.Objects.InsCollection(Of ReinsurancePolicyName)
            Get
                Return Me.m_ReinsurancePolicyNames
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of ReinsurancePolicyName))
                Me.m_ReinsurancePolicyNames = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="LoadReinsurancePolicyNames.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReinsurancePolicyNames.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
