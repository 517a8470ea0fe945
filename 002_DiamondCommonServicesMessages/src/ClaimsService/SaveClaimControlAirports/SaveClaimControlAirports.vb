' Messages for saving the airports of a claim control. RequestData carries the claim control id,
' an InsCollection of ClaimControlAirport items, the number of the airport being edited and a
' CalledFromFNOL flag. ResponseData returns a success flag and a collection of the same airport
' type. Request and Response wrap both payloads in the generic base messages under fixed wrapper
' names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.SaveClaimControlAirports
  ''' <summary>
  ''' KnownType registers ClaimControlAirport with the serializer, matching the collection's element
  ''' type. ResponseData repeats the registration for its own collection.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(ClaimControl.ClaimControlAirport))>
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
    <DataMember(Name:="ClaimControlAirports", EmitDefaultValue:=False)> Private m_ClaimControlAirports As InsCollection(Of ClaimControl.ClaimControlAirport)
    ''' <summary>
    ''' Zero is not emitted, so an edit number of zero and no edit number arrive the same way.
    ''' </summary>
    <DataMember(Name:="EditingClaimControlAirportNum", EmitDefaultValue:=False)> Private m_EditingClaimControlAirportNum As Integer
    ''' <summary>
    ''' CalledFromFNOL appears in the message only when True.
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

    Public Property ClaimControlAirports() As InsCollection(Of ClaimControl.ClaimControlAirport)
      Get
        ' Returns Nothing when no collection was set or received; there is no lazy creation here.
        Return m_ClaimControlAirports
      End Get
      Set(value As InsCollection(Of ClaimControl.ClaimControlAirport))
        m_ClaimControlAirports = value
      End Set
    End Property

    Public Property EditingClaimControlAirportNum() As Integer
      Get
        Return m_EditingClaimControlAirportNum
      End Get
      Set(value As Integer)
        m_EditingClaimControlAirportNum = value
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

  <DataContract()>
  <KnownType(GetType(ClaimControl.ClaimControlAirport))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    ''' <summary>
    ''' The response has its own ClaimControlAirports member, separate from the request's, and it is
    ''' omitted while Nothing.
    ''' </summary>
    <DataMember(Name:="ClaimControlAirports", EmitDefaultValue:=False)> Private m_ClaimControlAirports As InsCollection(Of ClaimControl.ClaimControlAirport)
#End Region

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

#Region " Public Properties "
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property

    Public Property ClaimControlAirports() As InsCollection(Of ClaimControl.ClaimControlAirport)
      Get
        ' Like the request's getter, this one can return Nothing, so callers must test it before
        ' use.
        Return m_ClaimControlAirports
      End Get
      Set(value As InsCollection(Of ClaimControl.ClaimControlAirport))
        m_ClaimControlAirports = value
      End Set
    End Property


#End Region

  End Class

  ''' <summary>
  ''' WrapperName sets the name of the element that wraps the message body on the wire.
  ''' </summary>
  <MessageContract(WrapperName:="SaveClaimControlAirports.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)


  End Class

  <MessageContract(WrapperName:="SaveClaimControlAirports.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)


  End Class

End Namespace
