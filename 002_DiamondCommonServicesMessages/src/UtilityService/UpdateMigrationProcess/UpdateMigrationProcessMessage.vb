' Contracts for setting whether the migration process is running. The request carries one Boolean
' flag, and the reply returns whether the update succeeded. Both values are protected fields
' serialized under their Name values. With EmitDefaultValue False, a False value in either message
' travels as a missing element.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.UpdateMigrationProcess

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Setting IsRunning to False sends no element, and the receiver reads False by default, so
        ''' both states still reach it correctly.
        ''' </summary>
        <DataMember(Name:="IsRunning", EmitDefaultValue:=False)>
        Protected m_IsRunning As Boolean

        Public Property IsRunning As Boolean
            Get
                Return m_IsRunning
            End Get
            Set(ByVal value As Boolean)
                m_IsRunning = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' An unsuccessful update comes back as a missing element, which deserializes as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Protected m_OperationSuccessful As Boolean

        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="UpdateMigrationProcess.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' This wrapper name must match the one the service side uses, or the reply body will not bind
    ''' to this class.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateMigrationProcess.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
