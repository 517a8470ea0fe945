' Message-contract wrapper, named AddActivityRecord.Request, that carries a RequestData body
' through RequestBase.
Imports Diamond.Common.Objects.Messaging

Namespace ClaimsService.AddActivityRecord

  <MessageContract(WrapperName:="AddActivityRecord.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

End Namespace
