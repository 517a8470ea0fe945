' Message contracts for a claims service call that takes a claim control id and an aircraft number
' and returns one claim entity as the aircraft operator. Request wraps RequestData and Response
' wraps ResponseData through their generic base classes. The MessageContract wrapper names fix the
' element names on the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadAircraftOperator
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Public Methods "

#End Region

#Region " Data Members "
    ''' <summary>
    ''' With EmitDefaultValue off, a zero id is left out of the message and reads back as zero on
    ''' the receiving side, so zero and absent look the same.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
    <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> Private m_ClaimControlAircraftNum As Integer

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

#End Region

  End Class

  ''' <summary>
  ''' KnownType registers Driver with the serializer so that a Driver instance can be carried in
  ''' this response.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(Driver))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "
    <DataMember(Name:="AircraftOperator", EmitDefaultValue:=False)> Private m_AircraftOperator As ClaimEntity

#End Region

#Region " Public Properties "

    Public Property AircraftOperator() As ClaimEntity
      Get
        ' Reading this property never yields Nothing. The first read stores a new empty
        ' ClaimEntity, which from then on is serialized as well.
        If m_AircraftOperator Is Nothing Then m_AircraftOperator = New ClaimEntity
        Return m_AircraftOperator
      End Get
      Set(value As ClaimEntity)
        m_AircraftOperator = value
      End Set
    End Property


#End Region

  End Class

  <MessageContract(WrapperName:="LoadAircraftOperator.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Public Methods "

#End Region

#Region " Public Properties "


#End Region

  End Class

  <MessageContract(WrapperName:="LoadAircraftOperator.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Public Methods "

#End Region

#Region " Public Properties "

#End Region

  End Class

End Namespace
