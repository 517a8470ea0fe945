' Request body for the vehicle-appraisals workflow, carrying ClaimControlVehicleAppraisal records,
' the acting User and the claim control id through plain pass-through properties. KnownType lets
' the serializer accept ClaimControlVehicleAppraisal, and the three serialization callbacks do
' nothing.
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.AddClaimControlVehicleAppraisalsWorkflow

  <DataContract(Name:="RequestData", [Namespace]:=InsConstants.Ralrolor), _
   KnownType(GetType(ClaimControlVehicleAppraisal))> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Private Members"

    ''' <summary>
    ''' The getter does not create the collection, so callers must assign one before adding records.
    ''' Until then it is Nothing, and under EmitDefaultValue False it is left out of the message.
    ''' </summary>
    <DataMember(Name:="ClaimControlVehicleAppraisals", EmitDefaultValue:=False)> _
    Private m_ClaimControlVehicleAppraisals As InsCollection(Of ClaimControlVehicleAppraisal)

    <DataMember(Name:="User", EmitDefaultValue:=False)> _
    Private m_User As User

    ''' <summary>
    ''' An id of 0 is not written and deserializes to 0, so an unset id cannot be told apart from an
    ''' explicit 0.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
   Private m_ClaimControlId As Int32

#End Region

#Region "Public Properties"
    Public Property ClaimControlVehicleAppraisals() As InsCollection(Of ClaimControlVehicleAppraisal)
      Get
        Return Me.m_ClaimControlVehicleAppraisals
      End Get
      Set(ByVal value As InsCollection(Of ClaimControlVehicleAppraisal))
        Me.m_ClaimControlVehicleAppraisals = value
      End Set
    End Property

    Public Property User() As User
      Get
        Return Me.m_User
      End Get
      Set(ByVal value As User)
        Me.m_User = value
      End Set
    End Property

    Public Property ClaimControlId() As Int32
      Get
        Return Me.m_ClaimControlId
      End Get
      Set(ByVal value As Int32)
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
