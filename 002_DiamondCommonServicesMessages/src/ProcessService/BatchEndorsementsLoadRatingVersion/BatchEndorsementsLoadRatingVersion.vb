' Defines the messages for loading BatchEndorsementsRatingVersion records for one
' CompanyStateLobId. The request carries only that id. The response returns the records in a
' collection that is serialized from its private field and created on first read through the
' property.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Processes

Namespace ProcessService.BatchEndorsementsLoadRatingVersion

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
    ''' <summary>
    ''' Because EmitDefaultValue is False, 0 is omitted from the message and arrives as 0. The id
    ''' must be non-zero to be written at all.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
    Private m_CompanyStateLobId As Integer
    Public Sub New()
    End Sub
    Public Property CompanyStateLobId() As Integer
      Get
        Return Me.m_CompanyStateLobId
      End Get
      Set(value As Integer)
        Me.m_CompanyStateLobId = value
      End Set
    End Property
  End Class

  <System.Runtime.Serialization.DataContract(), System.Runtime.Serialization.KnownType(GetType(BatchEndorsementsRatingVersion))>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Binding the contract to the field keeps serialization from triggering the getter's lazy
    ''' creation. A response that never touched the collection sends no RatingVersion element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="RatingVersion", EmitDefaultValue:=False)>
    Private m_RatingVersion As InsCollection(Of BatchEndorsementsRatingVersion)
    Public Sub New()
    End Sub

    Public Property RatingVersion() As InsCollection(Of BatchEndorsementsRatingVersion)
      Get
        ' Ensures readers always get a collection, even after deserializing a message that left
        ' the member out.
        If m_RatingVersion Is Nothing Then
          m_RatingVersion = New InsCollection(Of BatchEndorsementsRatingVersion)
        End If
        Return Me.m_RatingVersion
      End Get
      Set(value As InsCollection(Of BatchEndorsementsRatingVersion))
        Me.m_RatingVersion = value
      End Set
    End Property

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

  ' Request / Response for endorsements
  <MessageContract(WrapperName:="BatchEndorsementsLoadRatingVersion.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="BatchEndorsementsLoadRatingVersion.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
