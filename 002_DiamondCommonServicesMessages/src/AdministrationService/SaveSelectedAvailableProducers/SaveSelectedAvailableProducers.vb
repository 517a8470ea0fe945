' Defines the request and response messages for saving selected available producers. The request
' carries an agency book transfer identifier and a collection of selected producers as an
' InsCollection of AgencyProducer. The response returns an InsCollection of AgencyProducer. Both
' data classes declare serialization callbacks with empty bodies, so values pass through
' serialization unchanged.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveSelectedAvailableProducers
    ''' <summary>
    ''' KnownType registers AgencyProducer so the serializer accepts it as a collection element.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Policy.Agency.AgencyProducer))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False omits 0, and the value reads back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyBookTransferId", EmitDefaultValue:=False)> _
        Private m_AgencyBookTransferId As Integer

        ''' <summary>
        ''' A Nothing collection is left out and arrives as Nothing, not as an empty collection.
        ''' </summary>
        <DataMember(Name:="SelectedAgencyProducers", EmitDefaultValue:=False)> _
        Private m_SelectedAgencyProducers As InsCollection(Of AgencyProducer)

        Public Property AgencyBookTransferId() As Integer
            Get
                Return m_AgencyBookTransferId
            End Get
            Set(ByVal value As Integer)
                m_AgencyBookTransferId = value
            End Set
        End Property

        Public Property SelectedAgencyProducers() As InsCollection(Of AgencyProducer)
            Get
                Return m_SelectedAgencyProducers
            End Get
            Set(ByVal value As InsCollection(Of AgencyProducer))
                m_SelectedAgencyProducers = value
            End Set
        End Property

        ''' <summary>
        ''' These hooks are empty; code added here would run before and after each write and after
        ''' each read of the request.
        ''' </summary>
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

    <DataContract()> _
    <KnownType(GetType(Policy.Agency.AgencyProducer))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name is SaveSelectedAvailableProducers while the field is
        ''' m_AgencyProducersCollection; only the Name value decides the element, so renaming the
        ''' field leaves the message unchanged.
        ''' </summary>
        <DataMember(Name:="SaveSelectedAvailableProducers", EmitDefaultValue:=False)> _
        Private m_AgencyProducersCollection As InsCollection(Of AgencyProducer)

        Public Property SaveSelectedAvailableProducers() As InsCollection(Of AgencyProducer)
            Get
                Return m_AgencyProducersCollection
            End Get
            Set(ByVal value As InsCollection(Of AgencyProducer))
                m_AgencyProducersCollection = value
            End Set
        End Property

        ''' <summary>
        ''' These hooks are also empty, so the returned collection is serialized as it is.
        ''' </summary>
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

    <MessageContract(WrapperName:="SaveSelectedAvailableProducers.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the name of the response wrapper element.
    ''' </summary>
    <MessageContract(WrapperName:="SaveSelectedAvailableProducers.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
