' Defines messages that send a collection of billing History records to be saved and return a
' success flag.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.SaveBillingHistory

  ''' <summary>
  ''' KnownType registers History so the serializer can resolve each item of the collection.
  ''' </summary>
  <DataContract()>
<KnownType(GetType(Objects.Billing.History))>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' There is no initializer, so a new RequestData starts with Nothing. Callers must assign a
    ''' collection before adding records, and Nothing is left out of the message.
    ''' </summary>
    <DataMember(Name:="BillingHistories", EmitDefaultValue:=False)>
    Private m_BillingHistories As InsCollection(Of History)


    Public Property BillingHistories As InsCollection(Of History)
      Get
        Return (Me.m_BillingHistories)
      End Get
      Set(value As InsCollection(Of History))
        Me.m_BillingHistories = Value
      End Set
    End Property

    ''' <summary>
    ''' These serializer hooks run before writing, after writing and after reading this object, and
    ''' their bodies are empty.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean


    Public Property Success As Boolean
      Get
        Return (Me.m_Success)
      End Get
      Set(value As Boolean)
        Me.m_Success = Value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="SaveBillingHistory.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="SaveBillingHistory.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
