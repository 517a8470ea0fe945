' Defines the messages for saving one agency book transfer plan. RequestData carries the plan, the
' selected producers and a collection of AgencyBookTransfer records under the name
' DeletedAgencyBookTransfers. ResponseData returns a plan object together with an
' OperationSuccessful flag, and Request and Response are the MessageContract wrappers. None of
' these getters creates an object, so a member that was never set or was left off the message
' reads as Nothing.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.SaveAgencyBookTransferPlan

    ''' <summary>
    ''' KnownType registers AgencyBookTransferPlan and AgencyProducer with the serializer for this
    ''' payload.
    ''' </summary>
    <DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyProducer))>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Left out of the message when Nothing, in which case the receiver's property is Nothing
        ''' too.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyBookTransferPlan")>
        Private m_AgencyBookTransferPlan As Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan
        Public Property AgencyBookTransferPlan As Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan
            Get
                Return m_AgencyBookTransferPlan
            End Get
            Set(Value As Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan)
                m_AgencyBookTransferPlan = Value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SelectedProducers")>
        Private m_SelectedProducers As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyProducer)
        ''' <summary>
        ''' Returns the field as is, with no default collection, so callers must check for Nothing
        ''' before iterating.
        ''' </summary>
        Public Property SelectedProducers As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyProducer)
            Get
                Return m_SelectedProducers
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyProducer))
                m_SelectedProducers = Value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="DeletedAgencyBookTransfers")>
        Private m_DeletedAgencyBookTransfers As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransfer)
        ''' <summary>
        ''' Travels separately from the plan. When nobody sets it, it is omitted and reads back as
        ''' Nothing.
        ''' </summary>
        Public Property DeletedAgencyBookTransfers As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransfer)
            Get
                Return m_DeletedAgencyBookTransfers
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransfer))
                m_DeletedAgencyBookTransfers = Value
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The plan comes back as its own member; a Nothing plan is omitted and reads back as
        ''' Nothing on the client.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyBookTransferPlan")>
        Private m_AgencyBookTransferPlan As Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan
        Public Property AgencyBookTransferPlan As Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan
            Get
                Return m_AgencyBookTransferPlan
            End Get
            Set(Value As Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan)
                m_AgencyBookTransferPlan = Value
            End Set
        End Property

        ''' <summary>
        ''' Only True is written. False, whether reported or simply never set, arrives as a missing
        ''' element and reads as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")>
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(Value As Boolean)
                m_OperationSuccessful = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAgencyBookTransferPlan.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAgencyBookTransferPlan.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
