' Messages for validating a claim control vehicle. RequestData carries the ClaimControlVehicle
' object, the SaveAttempt value and an IsShellPolicy flag, and ResponseData returns Success. Apart
' from the extra flag, the layout matches the vehicle appraisal and property appraisal
' validations.
Imports Diamond.Common.Enums.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ValidateClaimControlVehicle
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' SaveAttempt is left out of the message when it holds the enum's default value, so the
        ''' receiver reads that default.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As SaveAttempt
        ''' <summary>
        ''' Sent only when True, so False and unset look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)>
        Private m_IsShellPolicy As Boolean
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicle As Objects.Claims.ClaimControl.ClaimControlVehicle

        ''' <summary>
        ''' The type of save attempt performed by the user. 
        ''' </summary>
        Public Property SaveAttempt() As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(value As SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        Public Property IsShellPolicy() As Boolean
            Get
                Return m_IsShellPolicy
            End Get
            Set(value As Boolean)
                m_IsShellPolicy = value
            End Set
        End Property

        Public Property ClaimControlVehicle() As Objects.Claims.ClaimControl.ClaimControlVehicle
            Get
                Return m_ClaimControlVehicle
            End Get
            Set(value As Objects.Claims.ClaimControl.ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted and deserializes to False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean


        ''' <summary>
        ''' Responds whether the validation was successful or not. 
        ''' </summary>
        Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request and Response inherit the generic bases with this file's data classes as type
    ''' arguments. The wrapper names identify the operation in the message.
    ''' </summary>
    <MessageContract(WrapperName:="ValidateClaimControlVehicle.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateClaimControlVehicle.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
