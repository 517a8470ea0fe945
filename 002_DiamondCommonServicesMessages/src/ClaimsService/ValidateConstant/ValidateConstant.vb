' Defines the messages that validate a claim number field as a constant. The request carries one
' ClaimNumberField and the response carries a Boolean Result.
Namespace ClaimsService.ValidateConstant

  'ValidateConstant Message
  <System.Runtime.Serialization.DataContract()>
Public Class RequestData
    Inherits RequestDataBase
    'ClaimNumberField
    <System.Runtime.Serialization.DataMember(Name:="ClaimNumberField", EmitDefaultValue:=False)>
    Private m_claimnumberfield As New Common.Objects.Claims.ClaimNumberField

    ''' <summary>
    ''' The field initializer gives a newly constructed request an instance, but deserialization
    ''' calls no constructor. A request without this member therefore arrives with Nothing here.
    ''' </summary>
    Public Property ClaimNumberField() As Diamond.Common.Objects.Claims.ClaimNumberField
      Get
        Return m_claimnumberfield
      End Get
      Set(ByVal value As Diamond.Common.Objects.Claims.ClaimNumberField)
        m_claimnumberfield = value
      End Set
    End Property

  End Class

  'ValidateConstant Message
  <System.Runtime.Serialization.DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A False result is omitted and reads back as False, so the response looks the same whether
    ''' the check failed or Result was never set.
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

  'ValidateConstant Message
  <System.ServiceModel.MessageContract(WrapperName:="ValidateConstant.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  'ValidateConstant Message
  <System.ServiceModel.MessageContract(WrapperName:="ValidateConstant.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
