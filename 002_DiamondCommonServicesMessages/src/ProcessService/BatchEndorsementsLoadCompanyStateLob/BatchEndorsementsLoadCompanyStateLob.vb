' Defines the request and response messages for loading BatchEndorsementsCompanyStateLob records.
' The request body carries nothing beyond its base class. The response holds the records in a
' collection that is serialized from its private field and created on first read through the
' property.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Processes

Namespace ProcessService.BatchEndorsementsLoadCompanyStateLob

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
    Public Sub New()
    End Sub
  End Class

  <System.Runtime.Serialization.DataContract(), System.Runtime.Serialization.KnownType(GetType(BatchEndorsementsCompanyStateLob))>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The data contract is bound to this field, not to the property, so serialization never runs
    ''' the lazy getter. A collection that was never read or set stays Nothing and, with
    ''' EmitDefaultValue False, is left out of the message.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CompanyStateLob", EmitDefaultValue:=False)>
    Private m_CompanyStateLob As InsCollection(Of BatchEndorsementsCompanyStateLob)
    Public Sub New()
    End Sub

    Public Property CompanyStateLob() As InsCollection(Of BatchEndorsementsCompanyStateLob)
      Get
        ' Creating the collection here means callers get an empty collection instead of Nothing,
        ' even when a received message omitted the member.
        If m_CompanyStateLob Is Nothing Then
          m_CompanyStateLob = New InsCollection(Of BatchEndorsementsCompanyStateLob)
        End If
        Return Me.m_CompanyStateLob
      End Get
      Set(value As InsCollection(Of BatchEndorsementsCompanyStateLob))
        Me.m_CompanyStateLob = value
      End Set
    End Property

    ''' <summary>
    ''' These callbacks have empty bodies, so serializing this type does no field normalization.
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

  <MessageContract(WrapperName:="BatchEndorsementsLoadCompanyStateLob.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="BatchEndorsementsLoadCompanyStateLob.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
