' Holds the messages for saving AgencyBookTransferPolicy records. RequestData carries one
' collection of these records and a second collection named for deleted ones, ResponseData returns
' an OperationSuccessful flag, and Request and Response wrap the two payloads. Both collections
' are plain fields with no lazy creation, so either may be Nothing after deserialization.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.SaveAgencyBookTransferPolicies

    <DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPlan))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyProducer))>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' The wire name is AgencyBookTransferPolicyLink, not the property name, so anything
        ''' matching on element names must use that name. Changing it stops messages that use the
        ''' old name from binding to this member.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyBookTransferPolicyLink")>
        Private m_AgencyBookTransferPolicies As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPolicy)
        Public Property AgencyBookTransferPolicies As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPolicy)
            Get
                Return m_AgencyBookTransferPolicies
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPolicy))
                m_AgencyBookTransferPolicies = Value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as AgencyBookTransferPolicyLinkDeleted. Like the main list, it is omitted
        ''' when Nothing and then reads back as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyBookTransferPolicyLinkDeleted")>
        Private m_AgencyBookTransferPoliciesDeleted As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPolicy)
        Public Property AgencyBookTransferPoliciesDeleted As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPolicy)
            Get
                Return m_AgencyBookTransferPoliciesDeleted
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyBookTransferPolicy))
                m_AgencyBookTransferPoliciesDeleted = Value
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
        ''' A False outcome is not written, and the receiver's default of False fills it in.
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

    <MessageContract(WrapperName:="SaveAgencyBookTransferPolicies.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAgencyBookTransferPolicies.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
