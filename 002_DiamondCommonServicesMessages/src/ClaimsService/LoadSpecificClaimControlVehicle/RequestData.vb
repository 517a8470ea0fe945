' Names which claim control vehicle to load: the claim control id and the vehicle number within
' that claim control.
Namespace ClaimsService.LoadSpecificClaimControlVehicle

  <System.Runtime.Serialization.DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region " Properties "
    ''' <summary>
    ''' Both ids are dropped from the message when they are zero. A receiver therefore sees zero for
    ''' an id that was never set and cannot tell the two cases apart.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer
    Public Property ClaimControlId() As Integer
      Get
        Return Me.m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimControlId = value
      End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
    Private m_ClaimControlVehicleNum As Integer
    Public Property ClaimControlVehicleNum() As Integer
      Get
        Return Me.m_ClaimControlVehicleNum
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimControlVehicleNum = value
      End Set
    End Property


#End Region

  End Class

End Namespace
