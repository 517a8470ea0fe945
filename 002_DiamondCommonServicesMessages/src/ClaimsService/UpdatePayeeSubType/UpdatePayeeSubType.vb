' Defines the response for updating a payee's sub type, which reports one success flag, and the
' message contracts for both directions. The Imports brings the UpdatePayee message types into
' scope, so names such as RequestData used by Request can bind to them.
Imports Diamond.Common.Services.Messages.ClaimsService.UpdatePayee

Namespace ClaimsService.UpdatePayeeSubType
  'UpdatePayeeSubType Message           
  <System.Runtime.Serialization.DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A failed or unset update sends no UpdateSuccess element and reads back as False.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="UpdateSuccess", EmitDefaultValue:=False)>
    Private m_UpdateSuccess As Boolean

    Public Property UpdateSuccess() As Boolean
      Get
        Return m_UpdateSuccess
      End Get
      Set(ByVal value As Boolean)
        m_UpdateSuccess = value
      End Set
    End Property

  End Class
  'UpdatePayeeSubType Message           
  <System.ServiceModel.MessageContract(WrapperName:="UpdatePayeeSubType.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  'UpdatePayeeSubType Message           
  <System.ServiceModel.MessageContract(WrapperName:="UpdatePayeeSubType.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
