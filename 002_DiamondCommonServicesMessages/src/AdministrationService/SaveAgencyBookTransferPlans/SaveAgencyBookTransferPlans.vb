' Defines the batch form of the plan save. RequestData carries an InsCollection of
' AgencyBookTransferPlan objects, ResponseData returns just an OperationSuccessful flag, and
' Request and Response wrap them as message contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.SaveAgencyBookTransferPlans

    <DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyProducer))>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(EmitDefaultValue:=False, Name:="AgencyBookTransferPlans")>
        Private m_AgencyBookTransferPlans As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan)
        ''' <summary>
        ''' No lazy creation here: an unset collection stays Nothing, is left out of the message and
        ''' reads back as Nothing. The receiving code has to allow for a missing list as well as an
        ''' empty one.
        ''' </summary>
        Public Property AgencyBookTransferPlans As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan)
            Get
                Return m_AgencyBookTransferPlans
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan))
                m_AgencyBookTransferPlans = Value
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
        ''' Written only when True. A missing element means False to the client, so a failure and an
        ''' unset flag look the same.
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
    ''' This WrapperName differs from the single-plan operation's only by the trailing s, which
    ''' keeps the two messages distinct.
    ''' </summary>
    <MessageContract(WrapperName:="SaveAgencyBookTransferPlans.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAgencyBookTransferPlans.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
