' Request body for adding claimant and feature activities under one claim control id. Both
' activity collections are read-only properties created on first read, so callers add items to
' them rather than replacing them. KnownType lists the activity types and the claim-control
' Personnel type so the serializer accepts them, and the three serialization callbacks are empty.
Imports Diamond.Common.Objects.Claims.Activity
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.AddClaimantActivities

 <DataContract(Name:="RequestData", [Namespace]:=InsConstants.Ralrolor), KnownType(GetType(ClaimActivity)), KnownType(GetType(ClaimantActivity)), KnownType(GetType(FeatureActivity)), KnownType(GetType(Global.Diamond.Common.Objects.Claims.ClaimControl.Personnel))> _
 Public Class RequestData
  Inherits RequestDataBase

#Region "Private Members"

  <DataMember(Name:="ClaimantActivities", EmitDefaultValue:=False)> _
  Private m_ClaimantActivities As InsCollection(Of ClaimantActivity)

  <DataMember(Name:="FeatureActivities", EmitDefaultValue:=False)> _
  Private m_FeatureActivities As InsCollection(Of FeatureActivity)

  <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
  Private m_ClaimControlId As Integer

#End Region

#Region "Public Properties"
  ''' <summary>
  ''' Never returns Nothing, because the getter creates an empty collection when the field is
  ''' Nothing. With no setter, deserialization fills the field directly through its DataMember.
  ''' </summary>
  Public ReadOnly Property ClaimantActivities() As InsCollection(Of ClaimantActivity)
    Get
      If Me.m_ClaimantActivities Is Nothing Then Me.m_ClaimantActivities = New InsCollection(Of ClaimantActivity)
      Return Me.m_ClaimantActivities
    End Get
  End Property

  Public ReadOnly Property FeatureActivities() As InsCollection(Of FeatureActivity)
    Get
      If Me.m_FeatureActivities Is Nothing Then Me.m_FeatureActivities = New InsCollection(Of FeatureActivity)
      Return Me.m_FeatureActivities
    End Get
  End Property

  ''' <summary>
  ''' Plain pass-through; a value of 0 is omitted on the wire.
  ''' </summary>
  Public Property ClaimControlId() As Integer
    Get
      Return Me.m_ClaimControlId
    End Get
    Set(ByVal value As Integer)
      Me.m_ClaimControlId = value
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
