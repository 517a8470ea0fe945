' Carries an agency id, a transfer id and a flag to the service, and returns two collections of
' AgencyProducer, as WCF data and message contracts. RequestData and ResponseData hold the
' payload, and Request and Response wrap each one in a named message through the generic base
' classes. Zero ids, a False flag and unset collections are all left off the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadABTProducers

    <DataContract()> _
    Public Class RequestData

        Inherits RequestDataBase

#Region "Data Members"

        ''' <summary>
        ''' An AgencyId of 0 is not written, and a receiver that gets no element reads it as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        ''' <summary>
        ''' A DataMember on an auto-property takes the property name as its wire name. False is the
        ''' default, so the flag is written only when True, and an absent element is read as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property ExcludeDeletedProducers As Boolean

        <DataMember(Name:="AgencyBookTransferId", EmitDefaultValue:=False)> _
        Private m_AgencyBookTransferId As Integer

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property AgencyBookTransferId() As Integer
          Get
            Return m_AgencyBookTransferId
          End Get
          Set(ByVal value As Integer)
            m_AgencyBookTransferId = value
          End Set
        End Property

#End Region

    End Class

    <DataContract(), _
     KnownType(GetType(AgencyProducer))> _
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' The wire names AvailableProducers and SelectedProducers come from Name, not from the
        ''' field names, so renaming a field leaves the contract unchanged while changing Name
        ''' alters it.
        ''' </summary>
        <DataMember(Name:="AvailableProducers", EmitDefaultValue:=False)> _
        Private m_AvailableProducersCollection As InsCollection(Of AgencyProducer)

        <DataMember(Name:="SelectedProducers", EmitDefaultValue:=False)> _
        Private m_SelectedProducersCollection As InsCollection(Of AgencyProducer)

#End Region

#Region "Constructors"
#End Region


#Region "Properties"
        ''' <summary>
        ''' Neither collection is created here: the getter returns Nothing until a value is set, or
        ''' when the member was absent on receipt, so callers must check before iterating.
        ''' </summary>
        Public Property AvailableProducers() As InsCollection(Of AgencyProducer)
            Get
                Return m_AvailableProducersCollection
            End Get
            Set(value As InsCollection(Of AgencyProducer))
                m_AvailableProducersCollection = value
            End Set
        End Property

        Public Property SelectedProducers() As InsCollection(Of AgencyProducer)
            Get
                Return m_SelectedProducersCollection
            End Get
            Set(value As InsCollection(Of AgencyProducer))
                m_SelectedProducersCollection = value
            End Set
        End Property
#End Region

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' The serializer runs this before writing the object; code placed here can adjust the
        ''' fields before they are read.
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

#End Region

    End Class

    ''' <summary>
    ''' This wrapper name must match on client and service for the message to be read.
    ''' </summary>
    <MessageContract(WrapperName:="LoadABTProducers.Request")> _
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadABTProducers.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
