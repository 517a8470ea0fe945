' Request body for the property-appraisals workflow: a collection of ClaimControlPropertyAppraisal
' records, the acting User and the claim control id, all exposed as plain pass-through properties.
' KnownType registers ClaimControlPropertyAppraisal with the serializer, and the three
' serialization callbacks are empty.
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.AddClaimControlPropertyAppraisalsWorkflow

  <DataContract(Name:="RequestData", [Namespace]:=InsConstants.Ralrolor), _
   KnownType(GetType(ClaimControlPropertyAppraisal))> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Private Members"

    ''' <summary>
    ''' This collection has a plain getter, unlike the lazily created collections in other messages.
    ''' It returns Nothing until it is assigned or deserialized, and a Nothing collection is omitted
    ''' from the message.
    ''' </summary>
    <DataMember(Name:="ClaimControlPropertyAppraisals", EmitDefaultValue:=False)> _
    Private m_ClaimControlPropertyAppraisals As InsCollection(Of ClaimControlPropertyAppraisal)

    <DataMember(Name:="User", EmitDefaultValue:=False)> _
    Private m_User As User

    ''' <summary>
    ''' A ClaimControlId of 0 is omitted under EmitDefaultValue False and reads back as 0 on the
    ''' receiving side.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Int32

#End Region

#Region "Public Properties"
    Public Property ClaimControlPropertyAppraisals() As InsCollection(Of ClaimControlPropertyAppraisal)
      Get
        Return Me.m_ClaimControlPropertyAppraisals
      End Get
      Set(ByVal value As InsCollection(Of ClaimControlPropertyAppraisal))
        Me.m_ClaimControlPropertyAppraisals = value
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
