' Returns one loaded claim control vehicle together with a Success flag. The vehicle is Nothing
' when no object was assigned to it.
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadSpecificClaimControlVehicle

  <Global.System.Runtime.Serialization.DataContractAttribute()> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Properties "
    ''' <summary>
    ''' A Nothing vehicle is omitted from the message rather than sent as an explicit null. Success
    ''' follows the same rule for False, so only True travels.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlVehicle", EmitDefaultValue:=False)> _
    Private m_ClaimControlVehicle As ClaimControlVehicle
    Public Property ClaimControlVehicle() As ClaimControlVehicle
      Get
        Return m_ClaimControlVehicle
      End Get
      Set(ByVal value As ClaimControlVehicle)
        m_ClaimControlVehicle = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> _
    Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return Me.m_Success
      End Get
      Set(ByVal value As Boolean)
        Me.m_Success = value
      End Set
    End Property
#End Region


  End Class

End Namespace
