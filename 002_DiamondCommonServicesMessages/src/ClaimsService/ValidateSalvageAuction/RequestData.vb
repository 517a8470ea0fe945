' Request body for validating a salvage auction: the ClaimControlVehicle, the SalvageAuction, the
' InsuredData and an AuctionType byte. Each of the three object getters creates an empty instance
' when its field is Nothing, so readers never get Nothing. Reading a property that was never sent
' still fills its field, and that new empty object is then written on the next serialization.
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Salvage

Namespace ClaimsService.ValidateSalvageAuction

 <DataContract(Name:="RequestData", [Namespace]:=InsConstants.Ralrolor)> _
 Public Class RequestData
  Inherits RequestDataBase

#Region "Private Members"

  <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)> _
  Private m_ClaimControlVehicle As ClaimControlVehicle

  <DataMember(Name:="SalvageAuction", EmitDefaultValue:=False)> _
  Private m_SalvageAuction As SalvageAuction

  <DataMember(Name:="InsuredData", EmitDefaultValue:=False)> _
  Private m_InsuredData As InsuredData

  ''' <summary>
  ''' A Byte holds only 0 to 255. A value of 0 is omitted under EmitDefaultValue False and reads
  ''' back as 0.
  ''' </summary>
  <DataMember(Name:="AuctionType", EmitDefaultValue:=False)> _
  Private m_AuctionType As Byte

#End Region

#Region "Public Properties"

  Public Property ClaimControlVehicle() As ClaimControlVehicle
    Get
      ' Assigning Nothing is allowed, but the next read replaces it with a new
      ' ClaimControlVehicle. SalvageAuction and InsuredData behave the same way.
      If Me.m_ClaimControlVehicle Is Nothing Then Me.m_ClaimControlVehicle = New ClaimControlVehicle
      Return Me.m_ClaimControlVehicle
    End Get
    Set(ByVal value As ClaimControlVehicle)
      Me.m_ClaimControlVehicle = value
    End Set
  End Property

  Public Property SalvageAuction() As SalvageAuction
    Get
      If Me.m_SalvageAuction Is Nothing Then Me.m_SalvageAuction = New SalvageAuction
      Return Me.m_SalvageAuction
    End Get
    Set(ByVal value As SalvageAuction)
      Me.m_SalvageAuction = value
    End Set
  End Property

  Public Property InsuredData() As InsuredData
    Get
      If Me.m_InsuredData Is Nothing Then Me.m_InsuredData = New InsuredData
      Return Me.m_InsuredData
    End Get
    Set(ByVal value As InsuredData)
      Me.m_InsuredData = value
    End Set
  End Property

  Public Property AuctionType() As Byte
    Get
      Return Me.m_AuctionType
    End Get
    Set(ByVal value As Byte)
      Me.m_AuctionType = value
    End Set
  End Property

#End Region

 End Class

End Namespace
