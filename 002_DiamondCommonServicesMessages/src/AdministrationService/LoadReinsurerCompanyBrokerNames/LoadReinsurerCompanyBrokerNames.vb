' Defines the messages for loading reinsurer and broker names, filtered by a company broker ID and
' a broker type ID. The response returns a collection of ReinsurerBrokerName objects with a
' success flag. Each data class is the type argument of the generic request or response base, and
' the response declares serialization callbacks.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadReinsurerCompanyBrokerNames
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both filters are Integers omitted from the message when 0, so the receiver cannot tell a
        ''' 0 from a filter left unset.
        ''' </summary>
        <DataMember(Name:="ReinsuranceCompanyBrokerId", EmitDefaultValue:=False)> Private m_ReinsuranceCompanyBrokerId As Integer
        ''' <summary>
        ''' For example, a type ID of 3 with a broker ID of 0 writes just the
        ''' ReinsuranceCompanyBrokerTypeId element, and the service sees broker ID 0.
        ''' </summary>
        <DataMember(Name:="ReinsuranceCompanyBrokerTypeId", EmitDefaultValue:=False)> Private m_ReinsuranceCompanyBrokerTypeId As Integer

        Public Property ReinsuranceCompanyBrokerId() As Integer
            Get
                Return Me.m_ReinsuranceCompanyBrokerId
            End Get
            Set(value As Integer)
                Me.m_ReinsuranceCompanyBrokerId = value
            End Set
        End Property

        Public Property ReinsuranceCompanyBrokerTypeId() As Integer
            Get
                Return Me.m_ReinsuranceCompanyBrokerTypeId
            End Get
            Set(value As Integer)
                Me.m_ReinsuranceCompanyBrokerTypeId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers ReinsurerBrokerName with the serializer so items of that type can be
    ''' written and read.
    ''' </summary>
    <DataContract(), KnownType(GetType(ReinsurerBrokerName))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is omitted and reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="ReinsurerBrokerNames", EmitDefaultValue:=False)> Private m_ReinsurerBrokerNames As Diamond.Common.Objects.InsCollection(Of ReinsurerBrokerName)
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property ReinsurerBrokerNames() As Diamond.Common.Objects.InsCollection(Of ReinsurerBrokerName)
            Get
                Return Me.m_ReinsurerBrokerNames
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of ReinsurerBrokerName))
                Me.m_ReinsurerBrokerNames = value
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

        ''' <summary>
        ''' The serializer calls OnSerializing before writing, OnSerialized after writing and
        ''' OnDeserialized after reading; each body is empty, so no field changes at any stage.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="LoadReinsurerCompanyBrokerNames.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReinsurerCompanyBrokerNames.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
