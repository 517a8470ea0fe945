' Defines the SaveSplitTransactions message: the request carries the split screen data, a feature
' number and a SaveAttempt mode, and the response reports a Success flag. The data classes and
' wrappers are also marked Serializable, so serializers that rely on SerializableAttribute can
' handle them as well as the data contract serializer.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.SaveSplitTransactions

  <Serializable()>
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="ScreenData", EmitDefaultValue:=False)>
    Private m_ScreenData As SplitTransactionScreenData

    <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
    Private m_FeatureNum As Integer

    ''' <summary>
    ''' Unlike the other members, EmitDefaultValue:=True writes this value even when it equals the
    ''' enum's zero value, so the receiver always gets an explicit mode. Regular is set only for
    ''' instances built with New.
    ''' </summary>
    <DataMember(Name:="SaveAttempt", EmitDefaultValue:=True)>
    Private m_SaveAttempt As SaveAttempt = SaveAttempt.Regular

    Public Property ScreenData() As SplitTransactionScreenData
      Get
        Return m_ScreenData
      End Get
      Set(value As SplitTransactionScreenData)
        m_ScreenData = value
      End Set
    End Property

    Public Property FeatureNum() As Integer
      Get
        Return m_FeatureNum
      End Get
      Set(value As Integer)
        m_FeatureNum = value
      End Set
    End Property

    Public Property SaveAttempt() As SaveAttempt
      Get
        Return m_SaveAttempt
      End Get
      Set(value As SaveAttempt)
        m_SaveAttempt = value
      End Set
    End Property

  End Class

  <Serializable()>
  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' New Boolean gives False, the same as an uninitialized Boolean. False is omitted on the wire
    ''' and read back as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_success As Boolean = New Boolean

    Public Property Success() As Boolean
      Get
        Return m_success
      End Get
      Set(value As Boolean)
        m_success = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' Request for saving new transactions which replace an existing transacton
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  <MessageContract(WrapperName:="SaveSplitTransactions.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  ''' <summary>
  ''' Response for saving split transactions 
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  <MessageContract(WrapperName:="SaveSplitTransactions.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
