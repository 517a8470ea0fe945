' Messages for validating a claim control vehicle appraisal. RequestData carries the
' ClaimControlVehicleAppraisal object and the SaveAttempt value, and ResponseData returns Success.
' Request and Response wrap these classes under the ValidateClaimControlVehicleAppraisal wrapper
' names.
Imports Diamond.Common.Enums.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace ClaimsService.ValidateClaimControlVehicleAppraisal
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted from the message when it holds the enum's default. This differs from the update
        ''' requests shown here, which set EmitDefaultValue:=True for the same member.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As SaveAttempt
        <DataMember(Name:="ClaimControlVehicleAppraisal", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicleAppraisal As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal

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

        Public Property ClaimControlVehicleAppraisal() As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal
            Get
                Return m_ClaimControlVehicleAppraisal
            End Get
            Set(value As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal)
                m_ClaimControlVehicleAppraisal = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Written only when True, so a False result arrives as an absent member that reads False.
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
    ''' WrapperName sets the element that wraps the message body. Both ends must use the same name
    ''' for the call to match.
    ''' </summary>
    <MessageContract(WrapperName:="ValidateClaimControlVehicleAppraisal.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateClaimControlVehicleAppraisal.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
