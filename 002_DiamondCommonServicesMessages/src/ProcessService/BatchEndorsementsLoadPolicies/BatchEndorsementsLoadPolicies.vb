' Defines the messages for loading BatchEndorsementsPolicies records filtered by a rate status
' type id and a rating version id. Both request ids and the response collection are serialized
' from private fields under fixed Name values. Renaming a property therefore leaves the wire
' format unchanged, while changing a Name value changes it. The response collection is created
' lazily on read.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Processes


Namespace ProcessService.BatchEndorsementsLoadPolicies

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
    ''' <summary>
    ''' An id of 0 is the Integer default, so it is omitted from the message and the receiver reads
    ''' 0 again. A sent 0 cannot be told apart from an unset id.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="RateStatusTypeId", EmitDefaultValue:=False)>
    Private m_RateStatusTypeId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="RatingVersionId", EmitDefaultValue:=False)>
    Private m_RatingVersionId As Integer
    Public Sub New()
    End Sub
    Public Property RateStatusTypeId() As Integer
      Get
        Return Me.m_RateStatusTypeId
      End Get
      Set(value As Integer)
        Me.m_RateStatusTypeId = value
      End Set
    End Property
    Public Property RatingVersionId() As Integer
      Get
        Return Me.m_RatingVersionId
      End Get
      Set(value As Integer)
        Me.m_RatingVersionId = value
      End Set
    End Property
  End Class

  <System.Runtime.Serialization.DataContract(), System.Runtime.Serialization.KnownType(GetType(BatchEndorsementsPolicies))>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Serialized straight from the field. An untouched collection stays Nothing and is omitted,
    ''' and the receiver's field stays Nothing until the Policies property is read.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Policies", EmitDefaultValue:=False)>
    Private m_Policies As InsCollection(Of BatchEndorsementsPolicies)
    Public Sub New()
    End Sub

    Public Property Policies() As InsCollection(Of BatchEndorsementsPolicies)
      Get
        ' Lazy creation gives callers an empty collection rather than Nothing, including after a
        ' response that arrived without the member.
        If m_Policies Is Nothing Then
          m_Policies = New InsCollection(Of BatchEndorsementsPolicies)
        End If
        Return Me.m_Policies
      End Get
      Set(value As InsCollection(Of BatchEndorsementsPolicies))
        Me.m_Policies = value
      End Set
    End Property

    ''' <summary>
    ''' Empty callbacks, so no field is normalized before or after serialization.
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

  ' Request / Response for endorsements
  <MessageContract(WrapperName:="BatchEndorsementsLoadPolicies.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="BatchEndorsementsLoadPolicies.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
