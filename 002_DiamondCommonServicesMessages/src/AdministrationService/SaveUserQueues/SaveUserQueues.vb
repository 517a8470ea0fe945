' Carries the messages for saving a user's workflow queue links. RequestData sends an
' InsCollection of WorkflowQueueUsersLink records with a user id, and ResponseData returns a
' success flag, each payload wrapped by its MessageContract class.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.SaveUserQueues
    <DataContract()>
    <System.Runtime.Serialization.KnownType(
        GetType(Diamond.Common.Objects.Administration.WorkflowQueueUsersLink))>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' The wire name UserQueueRecord is singular though the member is a collection. The member
        ''' has no lazy creation, so it is Nothing when unset or omitted.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="UserQueueRecord")>
        Private m_UserQueueRecord As InsCollection(Of Diamond.Common.Objects.Administration.WorkflowQueueUsersLink)
        Public Property UserQueueRecord As InsCollection(Of Diamond.Common.Objects.Administration.WorkflowQueueUsersLink)
            Get
                Return m_UserQueueRecord
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Administration.WorkflowQueueUsersLink))
                m_UserQueueRecord = Value
            End Set
        End Property

        ''' <summary>
        ''' A user id of 0 is never written, so the receiver cannot distinguish 0 from an absent id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="UserId")>
        Private m_UserId As Integer
        Public Property UserId As Integer
            Get
                Return m_UserId
            End Get
            Set(Value As Integer)
                m_UserId = Value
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
    <System.Runtime.Serialization.KnownType(
        GetType(Diamond.Common.Objects.Administration.WorkflowQueueUsersLink))>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Omitted when False and read back as False, so the client sees the same value for a
        ''' failure and for a flag never set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = Value
            End Set
        End Property
        
    End Class

    ''' <summary>
    ''' Request binds RequestData into a message whose body wrapper is named SaveUserQueues.Request.
    ''' </summary>
    <MessageContract(WrapperName:="SaveUserQueues.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveUserQueues.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
