' Message-contract wrapper, named AddActivityRecord.Response, that returns a ResponseData body
' through ResponseBase.
Imports Diamond.Common.Objects.Messaging

Namespace ClaimsService.AddActivityRecord

  <MessageContract(WrapperName:="AddActivityRecord.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
