' Messages for saving the AI entries of one claim control aircraft. RequestData names the aircraft
' by claim control id and aircraft number and carries the full InsCollection of
' ClaimControlAircraftAI items. ResponseData returns only a success flag. Request and Response
' bind these to the generic base message types under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimControlAircraftAIs
  ''' <summary>
  ''' KnownType registers ClaimControlAircraftAI with the serializer for the items held in the
  ''' collection member.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(ClaimControl.ClaimControlAircraftAI))>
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
    ''' <summary>
    ''' Together with ClaimControlId this picks the aircraft. Zero is not emitted and reads back as
    ''' zero.
    ''' </summary>
    <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> Private m_ClaimControlAircraftNum As Integer
    ''' <summary>
    ''' Left out of the message while Nothing, so a request built without touching the property
    ''' sends no collection at all.
    ''' </summary>
    <DataMember(Name:="ClaimControlAircraftAIs", EmitDefaultValue:=False)> Private m_ClaimControlAircraftAIs As InsCollection(Of ClaimControl.ClaimControlAircraftAI)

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

    Public Property ClaimControlAircraftNum() As Integer
      Get
        Return m_ClaimControlAircraftNum
      End Get
      Set(value As Integer)
        m_ClaimControlAircraftNum = value
      End Set
    End Property

    Public Property ClaimControlAircraftAIs() As InsCollection(Of ClaimControl.ClaimControlAircraftAI)
      Get
        ' The first read of this property creates and stores an empty collection, so callers can
        ' add items without a null check. Once created, the empty collection is serialized rather
        ' than omitted.
        If m_ClaimControlAircraftAIs Is Nothing Then m_ClaimControlAircraftAIs = New InsCollection(Of ClaimControl.ClaimControlAircraftAI)
        Return m_ClaimControlAircraftAIs
      End Get
      Set(value As InsCollection(Of ClaimControl.ClaimControlAircraftAI))
        m_ClaimControlAircraftAIs = value
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
#End Region

#Region " Public Properties "
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="SaveClaimControlAircraftAIs.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)


  End Class

  <MessageContract(WrapperName:="SaveClaimControlAircraftAIs.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)


  End Class

End Namespace
