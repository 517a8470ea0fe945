' Defines the messages for loading every InterfaceXSLMaps record. The request body has no members
' beyond its base class. The response returns a Success flag and the maps, held in a collection
' that is serialized from its private field and created lazily when read through the property.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Processes


Namespace ProcessService.LoadAllXSLMaps

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
    Public Sub New()
    End Sub
  End Class

  <System.Runtime.Serialization.DataContract(), System.Runtime.Serialization.KnownType(GetType(InterfaceXSLMaps))>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A False result is omitted from the message and read as False by the receiver.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    ''' <summary>
    ''' The contract reads this field directly, so a list never touched by the sender is Nothing and
    ''' is left out. The receiver's getter then supplies an empty collection.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="InterfaceXSLMaps", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMaps As InsCollection(Of InterfaceXSLMaps)

    Public Sub New()
    End Sub

    Public Property Success As Boolean
      Get
        Return Me.m_Success
      End Get
      Set(value As Boolean)
        Me.m_Success = value
      End Set
    End Property

    Public Property InterfaceXSLMaps As InsCollection(Of InterfaceXSLMaps)
      Get
        If m_InterfaceXSLMaps Is Nothing Then
          m_InterfaceXSLMaps = New InsCollection(Of InterfaceXSLMaps)
        End If
        Return Me.m_InterfaceXSLMaps
      End Get
      Set(value As InsCollection(Of InterfaceXSLMaps))
        Me.m_InterfaceXSLMaps = value
      End Set
    End Property

    ''' <summary>
    ''' These callbacks are empty, so this type does no null-to-empty normalization.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializingAttribute()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnSerializedAttribute()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnDeserializedAttribute()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub

  End Class

  <MessageContract(WrapperName:="LoadAllXSLMaps.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadAllXSLMaps.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
