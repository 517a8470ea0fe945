' Carries the claim control id, vehicle number and appraisal number that together pick one vehicle
' appraisal to load. Each value sits in a plain integer field behind a pass-through property.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimControlVehicleAppraisal

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' A key left at zero is not emitted, so the receiver reads 0 for any of the three keys the
    ''' caller did not set.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
    Private m_ClaimControlVehicleNum As Integer

    <DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)>
    Private m_ClaimAppraisalNum As Integer



#End Region 'Fields

#Region " Properties "

    ''' <summary>
    ''' These properties are pass-throughs. The wire names come from the DataMember attributes on
    ''' the fields, so renaming a property leaves the message unchanged.
    ''' </summary>
    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal Value As Integer)
        m_ClaimControlId = Value
      End Set
    End Property

    Public Property ClaimControlVehicleNum() As Integer
      Get
        Return m_ClaimControlVehicleNum
      End Get
      Set(ByVal Value As Integer)
        m_ClaimControlVehicleNum = Value
      End Set
    End Property

    Public Property ClaimAppraisalNum() As Integer
      Get
        Return m_ClaimAppraisalNum
      End Get
      Set(ByVal Value As Integer)
        m_ClaimAppraisalNum = Value
      End Set
    End Property


#End Region 'Properties

  End Class

End Namespace
