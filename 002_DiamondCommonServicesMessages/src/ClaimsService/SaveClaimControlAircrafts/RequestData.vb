' Request payload for saving the aircraft of a claim control. It carries the claim control id, the
' aircraft collection, the number of the aircraft being edited and a flag named CalledFromFNOL.
' All four members have EmitDefaultValue off, so zero, False and Nothing are left out of the
' message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimControlAircrafts
  ''' <summary>
  ''' KnownType registers ClaimControlAircraft for the serializer, matching the element type of the
  ''' collection member.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(ClaimControl.ClaimControlAircraft))>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Public Methods "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub


#End Region

#Region " Data Members "
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
    <DataMember(Name:="ClaimControlAircrafts", EmitDefaultValue:=False)> Private m_ClaimControlAircrafts As InsCollection(Of ClaimControl.ClaimControlAircraft)
    ''' <summary>
    ''' An edit number of zero is not emitted, so zero and no edit number arrive the same way.
    ''' </summary>
    <DataMember(Name:="EditingClaimControlAircraftNum", EmitDefaultValue:=False)> Private m_EditingClaimControlAircraftNum As Integer
    ''' <summary>
    ''' False is not emitted, so the flag appears in the message only when set to True.
    ''' </summary>
    <DataMember(Name:="CalledFromFNOL", EmitDefaultValue:=False)> Private m_CalledFromFNOL As Boolean

#End Region

#Region " Public Properties "

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Integer)
        m_ClaimControlId = value
      End Set
    End Property
    Public Property ClaimControlAircrafts() As InsCollection(Of ClaimControl.ClaimControlAircraft)
      Get
        ' Plain getter. It returns Nothing when no collection was set or received, unlike the
        ' lazily created collections used for the AI saves.
        Return m_ClaimControlAircrafts
      End Get
      Set(value As InsCollection(Of ClaimControl.ClaimControlAircraft))
        m_ClaimControlAircrafts = value
      End Set
    End Property
    Public Property EditingClaimControlAircraftNum() As Integer
      Get
        Return m_EditingClaimControlAircraftNum
      End Get
      Set(value As Integer)
        m_EditingClaimControlAircraftNum = value
      End Set
    End Property

    Public Property CalledFromFNOL() As Boolean
      Get
        Return m_CalledFromFNOL
      End Get
      Set(value As Boolean)
        m_CalledFromFNOL = value
      End Set
    End Property


#End Region

  End Class

End Namespace
