' Response body for adding claimant activities, returning a collection of claim-control Personnel
' and a Success flag. KnownType registers Personnel with the serializer, and the three
' serialization callbacks are empty.
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.AddClaimantActivities

 <DataContract(Name:="ResponseData", [Namespace]:=InsConstants.Ralrolor), KnownType(GetType(Personnel))> _
 Public Class ResponseData
  Inherits ResponseDataBase

#Region "Private Members"
  <DataMember(Name:="ClaimControlPersonnels", EmitDefaultValue:=False)> _
  Private m_ClaimControlPersonnels As InsCollection(Of Personnel)

  ''' <summary>
  ''' The False initializer matches the Boolean default. A False result is omitted from the message
  ''' and reads back as False.
  ''' </summary>
  <DataMember(Name:="Success", EmitDefaultValue:=False)> _
  Private m_Success As Boolean = False

#End Region

#Region "Public Properties"
  ''' <summary>
  ''' Creates the collection on first read, so the getter never returns Nothing. An untouched
  ''' collection stays Nothing and is left out of the message.
  ''' </summary>
  Public ReadOnly Property ClaimControlPersonnels() As InsCollection(Of Global.Diamond.Common.Objects.Claims.ClaimControl.Personnel)
    Get
      If Me.m_ClaimControlPersonnels Is Nothing Then Me.m_ClaimControlPersonnels = New InsCollection(Of Global.Diamond.Common.Objects.Claims.ClaimControl.Personnel)
      Return Me.m_ClaimControlPersonnels
    End Get
  End Property

  Public Property Success() As Boolean
    Get
      Return Me.m_Success
    End Get
    Set(ByVal value As Boolean)
      Me.m_Success = value
    End Set
  End Property

#End Region

#Region " Serialization "

  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
  End Sub

#End Region

 End Class

End Namespace
