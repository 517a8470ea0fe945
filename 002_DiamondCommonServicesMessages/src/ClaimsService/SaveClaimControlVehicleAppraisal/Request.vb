' Defines the data and the message for saving a vehicle appraisal. RequestData holds the kind of
' save attempt, the appraisal itself and the acting user, each behind a pass-through property.
' Request wraps that data in a message whose body element is named by WrapperName.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimControlVehicleAppraisal

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' An enum member whose underlying value is 0 counts as the default. It is not emitted, and the
    ''' receiver reads that same zero value.
    ''' </summary>
    <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
    Private m_SaveAttempt As Enums.Claims.SaveAttempt

    <DataMember(Name:="ClaimControlVehicleAppraisal", EmitDefaultValue:=False)>
    Private m_ClaimControlVehicleAppraisal As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal

    ''' <summary>
    ''' Neither the appraisal nor the user is created on demand, so both properties return Nothing
    ''' unless the caller sets them.
    ''' </summary>
    <DataMember(Name:="User", EmitDefaultValue:=False)>
    Private m_User As Objects.User

#End Region 'Fields

    Public Sub New()

    End Sub

#Region " Properties "

    Public Property SaveAttempt() As Enums.Claims.SaveAttempt
      Get
        Return m_SaveAttempt
      End Get
      Set(ByVal Value As Enums.Claims.SaveAttempt)
        m_SaveAttempt = Value
      End Set
    End Property

    Public Property ClaimControlVehicleAppraisal() As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal
      Get
        Return m_ClaimControlVehicleAppraisal
      End Get
      Set(ByVal Value As Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal)
        m_ClaimControlVehicleAppraisal = Value
      End Set
    End Property

    Public Property User() As Objects.User
      Get
        Return m_User
      End Get
      Set(ByVal Value As Objects.User)
        m_User = Value
      End Set
    End Property

#End Region 'Properties


  End Class

  <MessageContract(WrapperName:="SaveClaimControlVehicleAppraisal.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Constructors "

#End Region ' Constructors

  End Class

End Namespace
