' Response contract for loading loss notice aircraft. ResponseData carries a collection of
' LnAircraft items and a success flag, and the Request and Response message classes wrap their
' data types under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNoticeAircrafts
  ''' <summary>
  ''' KnownType registers LnAircraft with the serializer so that items of that type in the
  ''' collection can be read and written.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(LnAircraft))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "
    <DataMember(Name:="LnAircrafts", EmitDefaultValue:=False)> Private m_LnAircrafts As InsCollection(Of LnAircraft)
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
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

    ''' <summary>
    ''' Unlike the lazily created collections used for the AI saves, this getter returns Nothing
    ''' when no list was set or none arrived, so callers must check it before iterating.
    ''' </summary>
    Public Property LnAircrafts As InsCollection(Of LnAircraft)
      Get
        Return m_LnAircrafts
      End Get
      Set(value As InsCollection(Of LnAircraft))
        m_LnAircrafts = value
      End Set
    End Property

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

  <MessageContract(WrapperName:="LoadLossNoticeAircrafts.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadLossNoticeAircrafts.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
