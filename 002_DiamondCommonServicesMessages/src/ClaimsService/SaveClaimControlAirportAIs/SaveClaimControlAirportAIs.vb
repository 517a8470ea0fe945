' Messages for saving the AI entries of one claim control airport. RequestData names the airport
' by claim control id and airport number and carries an InsCollection of ClaimControlAirportAI
' items. ResponseData returns only a success flag. Request and Response bind these to the generic
' base message types under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimControlAirportAIs
  ''' <summary>
  ''' KnownType registers ClaimControlAirportAI with the serializer for the collection's items.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(ClaimControl.ClaimControlAirportAI))>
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
    ''' Together with ClaimControlId this picks the airport. Zero values are not emitted and read
    ''' back as zero.
    ''' </summary>
    <DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)> Private m_ClaimControlAirportNum As Integer
    <DataMember(Name:="ClaimControlAirportAIs", EmitDefaultValue:=False)> Private m_ClaimControlAirportAIs As InsCollection(Of ClaimControl.ClaimControlAirportAI)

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

    Public Property ClaimControlAirportNum() As Integer
      Get
        Return m_ClaimControlAirportNum
      End Get
      Set(value As Integer)
        m_ClaimControlAirportNum = value
      End Set
    End Property

    Public Property ClaimControlAirportAIs() As InsCollection(Of ClaimControl.ClaimControlAirportAI)
      Get
        ' The first read creates and stores an empty collection, so the getter never returns
        ' Nothing. After that, the empty collection is serialized instead of being left out.
        If m_ClaimControlAirportAIs Is Nothing Then m_ClaimControlAirportAIs = New InsCollection(Of ClaimControl.ClaimControlAirportAI)
        Return m_ClaimControlAirportAIs
      End Get
      Set(value As InsCollection(Of ClaimControl.ClaimControlAirportAI))
        m_ClaimControlAirportAIs = value
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "
    ''' <summary>
    ''' Sent only when True; a missing member reads as False.
    ''' </summary>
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

  <MessageContract(WrapperName:="SaveClaimControlAirportAIs.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)


  End Class

  <MessageContract(WrapperName:="SaveClaimControlAirportAIs.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)


  End Class

End Namespace
