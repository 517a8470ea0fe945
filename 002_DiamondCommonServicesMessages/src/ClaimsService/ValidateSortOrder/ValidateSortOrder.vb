' Defines the messages that validate a sort order. The request carries a Long sort order and a
' CompanyStateLOBId, and the response carries a Boolean Result.
Namespace ClaimsService.ValidateSortOrder

  'ValidateSortOrder Message
  <System.Runtime.Serialization.DataContract()>
Public Class RequestData
    Inherits RequestDataBase
    'SortOrder
    <System.Runtime.Serialization.DataMember(Name:="SortOrder", EmitDefaultValue:=False)>
    Private m_sortorder As Long

    ''' <summary>
    ''' SortOrder is a Long, so it covers 64-bit values; a value of 0 is omitted from the wire and
    ''' reads back as 0.
    ''' </summary>
    Public Property SortOrder() As Long
      Get
        Return m_sortorder
      End Get
      Set(ByVal value As Long)
        m_sortorder = value
      End Set
    End Property

    'CompanyStateLOBId
    <System.Runtime.Serialization.DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)>
    Private m_CompanyStateLOBId As Integer

    ''' <summary>
    ''' A CompanyStateLOBId of 0 is likewise left out, so the service cannot tell it apart from an
    ''' unset id.
    ''' </summary>
    Public Property CompanyStateLOBId() As Integer
      Get
        Return m_CompanyStateLOBId
      End Get
      Set(ByVal value As Integer)
        m_CompanyStateLOBId = value
      End Set
    End Property

  End Class

  'ValidateSortOrder Message
  <System.Runtime.Serialization.DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is not emitted, so the response has a Result element only when Result is True.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Result", EmitDefaultValue:=False)>
    Private m_result As Boolean

    Public Property Result() As Boolean
      Get
        Return m_result
      End Get
      Set(ByVal value As Boolean)
        m_result = value
      End Set
    End Property

  End Class

  'ValidateSortOrder Message
  <System.ServiceModel.MessageContract(WrapperName:="ValidateSortOrder.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  'ValidateSortOrder Message
  <System.ServiceModel.MessageContract(WrapperName:="ValidateSortOrder.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
