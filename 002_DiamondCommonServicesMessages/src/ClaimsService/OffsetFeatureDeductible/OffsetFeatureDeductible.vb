' Messages for offsetting a deductible on one claim feature. RequestData locates the feature by
' claim control id, claimant number and feature number, and carries the offset amount as a
' Decimal. ResponseData reports success. Request and Response wrap these data types in the generic
' base messages under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.OffsetFeatureDeductible

#Region "Request Data"
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
#Region " Data Members "
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
    ''' <summary>
    ''' The three integers together address one feature. Any of them left at zero is omitted from
    ''' the serialized request.
    ''' </summary>
    <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Private m_ClaimFeatureNum As Integer
    ''' <summary>
    ''' This field is Protected rather than Private, so derived classes can read or set the amount
    ''' directly without the property. A zero amount is not emitted and reads back as zero.
    ''' </summary>
    <DataMember(Name:="OffsetDeductibleAmount", EmitDefaultValue:=False)> Protected m_OffsetDeductibleAmount As Decimal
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

    Public Property ClaimantNum() As Integer
      Get
        Return m_ClaimantNum
      End Get
      Set(value As Integer)
        m_ClaimantNum = value
      End Set
    End Property

    Public Property ClaimFeatureNum() As Integer
      Get
        Return m_ClaimFeatureNum
      End Get
      Set(value As Integer)
        m_ClaimFeatureNum = value
      End Set
    End Property

    Public Property OffsetDeductibleAmount() As Decimal
      Get
        Return m_OffsetDeductibleAmount
      End Get
      Set(value As Decimal)
        m_OffsetDeductibleAmount = value
      End Set
    End Property

#End Region

  End Class
#End Region

#Region "Response Data"
  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "
    ''' <summary>
    ''' Also Protected. A False result is omitted, and the receiver sees False either way.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Protected m_Success As Boolean
#End Region

#Region " Public Properties "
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
#End Region

#Region "Messages"
  <MessageContract(WrapperName:="OffsetFeatureDeductible.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="OffsetFeatureDeductible.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
#End Region
End Namespace
