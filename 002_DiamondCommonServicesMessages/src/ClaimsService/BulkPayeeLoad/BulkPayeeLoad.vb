' Defines the wire messages for a bulk payee check. The request carries one claim payee id, and
' the response reports a bulk-pay flag and a processed date. Message contracts named
' BulkPayeeLoad.Request and BulkPayeeLoad.Response wrap the two data contracts.
Namespace ClaimsService.BulkPayeeLoad

  <System.Runtime.Serialization.DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' With EmitDefaultValue off, an id of 0 is left out of the serialized request, and the
    ''' receiver reads it back as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
    Private m_ClaimPayeeId As Integer

    Public Property ClaimPayeeId() As Integer
      Get
        Return m_ClaimPayeeId
      End Get
      Set(ByVal value As Integer)
        m_ClaimPayeeId = value
      End Set
    End Property

  End Class

  <System.Runtime.Serialization.DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    <System.Runtime.Serialization.DataMember(Name:="IsBulkPay", EmitDefaultValue:=False)> _
    Private m_IsBulkPay As Boolean

    Public Property IsBulkPay() As Boolean
      Get
        Return m_IsBulkPay
      End Get
      Set(ByVal value As Boolean)
        m_IsBulkPay = value
      End Set
    End Property

    ''' <summary>
    ''' A date that is never set stays at Date's default of 1/1/0001, which is omitted from the
    ''' output, just as an IsBulkPay of False is.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ProcessedDate", EmitDefaultValue:=False)> _
    Private m_ProcessedDate As Date

    Public Property ProcessedDate() As Date
      Get
        Return m_ProcessedDate
      End Get
      Set(ByVal value As Date)
        m_ProcessedDate = value
      End Set
    End Property
  End Class

  <System.ServiceModel.MessageContract(WrapperName:="BulkPayeeLoad.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <System.ServiceModel.MessageContract(WrapperName:="BulkPayeeLoad.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
