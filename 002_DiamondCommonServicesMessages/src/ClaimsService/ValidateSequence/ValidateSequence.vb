' Defines the messages that validate a claim number field as a sequence, taking one
' ClaimNumberField in and returning a Boolean Result. Its message contracts use the wrapper names
' SaveClaimNumberFields.Request and SaveClaimNumberFields.Response, which a client must match.
Namespace ClaimsService.ValidateSequence

  'ValidateSequence Message
  <System.Runtime.Serialization.DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    'ClaimNumberField
    <System.Runtime.Serialization.DataMember(Name:="ClaimNumberField", EmitDefaultValue:=False)>
    Private m_claimnumberfield As New Common.Objects.Claims.ClaimNumberField

    ''' <summary>
    ''' The New initializer runs only when the object is constructed, and deserialization skips
    ''' constructors. If the ClaimNumberField member is absent, this property is Nothing on the
    ''' service side.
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

  'ValidateSequence Message
  <System.Runtime.Serialization.DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A Result of False is not emitted and reads back as False.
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

  'ValidateSequence Message
  <System.ServiceModel.MessageContract(WrapperName:="SaveClaimNumberFields.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  'ValidateSequence Message
  <System.ServiceModel.MessageContract(WrapperName:="SaveClaimNumberFields.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
