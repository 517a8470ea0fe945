' Defines the messages for saving several agency book transfers at once. RequestData carries an
' InsCollection of AgencyBookTransfer records and the selected AgencyProducer list, ResponseData
' reports an OperationSuccessful flag, and Request and Response are the message contracts around
' them. Both request collections are stored and returned as given, without lazy creation, so an
' unset list reads as Nothing on both sides.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.SaveMultipleAgencyBookTransfers

    ''' <summary>
    ''' KnownType lists AgencyBookTransfer and AgencyProducer, the element types of the two
    ''' collections, so the serializer accepts them.
    ''' </summary>
    <DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyBookTransfer))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyProducer))>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(EmitDefaultValue:=False, Name:="AgencyBookTransfers")>
        Private m_AgencyBookTransfers As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransfer)
        ''' <summary>
        ''' Returns Nothing when the caller never set a list or the message had none, so iterate
        ''' only after checking.
        ''' </summary>
        Public Property AgencyBookTransfers As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransfer)
            Get
                Return m_AgencyBookTransfers
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransfer))
                m_AgencyBookTransfers = Value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SelectedProducers")>
        Private m_SelectedProducers As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyProducer)
        ''' <summary>
        ''' No default collection here either, and a Nothing list is not written.
        ''' </summary>
        Public Property SelectedProducers As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyProducer)
            Get
                Return m_SelectedProducers
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyProducer))
                m_SelectedProducers = Value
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
        ''' Only a True result is written to the message.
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

    ''' <summary>
    ''' WrapperName names the wrapper element of this operation's request body.
    ''' </summary>
    <MessageContract(WrapperName:="SaveMultipleAgencyBookTransfers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveMultipleAgencyBookTransfers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
