' Returns the loaded vehicle appraisal together with a success flag.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimControlVehicleAppraisal

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "

    ''' <summary>
    ''' Unlike the collection responses, this member is not created on first read, so the property
    ''' returns Nothing when no appraisal was sent.
    ''' </summary>
    <DataMember(Name:="ClaimControlVehicleAppraisal", EmitDefaultValue:=False)>
    Private m_ClaimControlVehicleAppraisal As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal

    ''' <summary>
    ''' False is the default value, so a failed result is omitted from the message and the receiver
    ''' still reads False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

#End Region 'Fields

    Public Sub New()

    End Sub

#Region " Properties "

    Public Property ClaimControlVehicleAppraisal() As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal
      Get
        Return m_ClaimControlVehicleAppraisal
      End Get
      Set(ByVal Value As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal)
        m_ClaimControlVehicleAppraisal = Value
      End Set
    End Property

    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal Value As Boolean)
        m_Success = Value
      End Set
    End Property
#End Region 'Properties

  End Class

End Namespace
