' Messages for validating a claim control property appraisal. RequestData carries the
' ClaimControlPropertyAppraisal object and the SaveAttempt value, and ResponseData returns
' Success. Request and Response wrap these classes under the ValidateClaimControlPropertyAppraisal
' wrapper names.
Imports Diamond.Common.Enums.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ValidateClaimControlPropertyAppraisal
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Here SaveAttempt uses EmitDefaultValue:=False, so the enum's default value is not sent
        ''' and the receiver reads that default. The update requests shown here write the same
        ''' member always.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As SaveAttempt
        <DataMember(Name:="ClaimControlPropertyAppraisal", EmitDefaultValue:=False)>
        Private m_ClaimControlPropertyAppraisal As Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal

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

        Public Property ClaimControlPropertyAppraisal() As Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal
            Get
                Return m_ClaimControlPropertyAppraisal
            End Get
            Set(value As Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal)
                m_ClaimControlPropertyAppraisal = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Success is written only when True. A False result reaches the caller as an absent member
        ''' that deserializes to False.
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

    <MessageContract(WrapperName:="ValidateClaimControlPropertyAppraisal.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateClaimControlPropertyAppraisal.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
