' Carries the claim control id, claimant number and vehicle number sent to save a vehicle number
' for a claimant, each behind a pass-through property.
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveClaimantVehicleNum

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' Each of the three values is omitted from the message when it is zero and read back as 0, so
    ''' a vehicle number of 0 cannot be told apart from an unset one.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Private m_ClaimantNum As Integer

    <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
    Private m_VehicleNum As Integer

#End Region 'Fields

#Region " Properties "

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal Value As Integer)
        m_ClaimControlId = Value
      End Set
    End Property

    Public Property ClaimantNum() As Integer
      Get
        Return m_ClaimantNum
      End Get
      Set(ByVal Value As Integer)
        m_ClaimantNum = Value
      End Set
    End Property

    Public Property VehicleNum() As Integer
      Get
        Return m_VehicleNum
      End Get
      Set(ByVal Value As Integer)
        m_VehicleNum = Value
      End Set
    End Property

#End Region 'Properties


  End Class

End Namespace
