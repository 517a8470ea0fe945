' Declares the DeleteClaimControlVehicle messages, following the same shape as the property
' delete. The request sends a SaveAttempt enum value and a full ClaimControlVehicle object, and
' the response returns a Boolean Success. Request and Response wrap the payloads as WCF message
' contracts.
Namespace ClaimsService

Namespace DeleteClaimControlVehicle

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' When SaveAttempt holds the enum member with underlying value 0, it is left out of the
        ''' message, and the receiver gets that same member back by default.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As Diamond.Common.Enums.Claims.SaveAttempt

        Public Property SaveAttempt() As Diamond.Common.Enums.Claims.SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal value As Diamond.Common.Enums.Claims.SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing vehicle is omitted from the message, and the receiving side sees Nothing. Any
        ''' object that is set travels as a full ClaimControlVehicle data contract.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicle As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle

        Public Property ClaimControlVehicle() As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
            Get
                Return m_ClaimControlVehicle
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="DeleteClaimControlVehicle.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="DeleteClaimControlVehicle.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
