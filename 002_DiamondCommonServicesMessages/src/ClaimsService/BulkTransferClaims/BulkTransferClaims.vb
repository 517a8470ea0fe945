' Defines the request and response messages for a bulk transfer of claim work. The request carries
' a list of user assignments and a list of workflow tasks, along with the target personnel id,
' personnel type and adjuster type. The response adds nothing to its base. Request and Response
' bind these payloads to WCF message contracts, whose wrapper names are fixed by WrapperName.
' Every member is a private field marked DataMember, so serialization bypasses the property
' accessors.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Personnel

Namespace ClaimsService.BulkTransferClaims

    ''' <summary>
    ''' KnownType registers UserAssignment with the serializer, so items in AssignedList can be read
    ''' back as that type.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(UserAssignment))>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="AssignedList", EmitDefaultValue:=False)>
        Private m_AssignedList As InsCollection(Of UserAssignment)

        <DataMember(Name:="AssignedTasks", EmitDefaultValue:=False)>
        Private m_AssignedTasks As InsCollection(Of Workflow.Workflow)

        ''' <summary>
        ''' EmitDefaultValue is off, so a zero id is left out of the message and reads back as 0 on
        ''' the other side.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelId As Int32

        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelTypeId As ClaimsPersonnelType

        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
        Private m_ClaimAdjusterTypeId As ClaimsAdjusterType

#Region "Public Properties"

        Public Property AssignedList As InsCollection(Of UserAssignment)
            Get
                Return m_AssignedList
            End Get
            Set(value As InsCollection(Of UserAssignment))
                m_AssignedList = value
            End Set
        End Property

        Public Property AssignedTasks As InsCollection(Of Workflow.Workflow)
            Get
                Return m_AssignedTasks
            End Get
            Set(value As InsCollection(Of Workflow.Workflow))
                m_AssignedTasks = value
            End Set
        End Property

        Public Property ClaimPersonnelId As Int32
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Int32)
                m_ClaimPersonnelId = value
            End Set
        End Property

        Public Property ClaimPersonnelTypeId As ClaimsPersonnelType
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(value As ClaimsPersonnelType)
                m_ClaimPersonnelTypeId = value
            End Set
        End Property

        Public Property ClaimAdjusterTypeId As ClaimsAdjusterType
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(value As ClaimsAdjusterType)
                m_ClaimAdjusterTypeId = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' The constructor runs only for objects built with New. DataContractSerializer does not
        ''' call it when deserializing, so if a received message left a list out, that field holds
        ''' Nothing rather than an empty collection.
        ''' </summary>
        Public Sub New()

            'initialize to prevent nulls
            m_AssignedList = New InsCollection(Of UserAssignment)
            m_AssignedTasks = New InsCollection(Of Workflow.Workflow)

        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="BulkTransferClaims.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="BulkTransferClaims.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
