' Defines the LoadAgencyReceiptItemInfo.Request message wrapper, whose RequestData adds no fields
' in this part.
Imports System.ServiceModel

Namespace AccountingService.LoadAgencyReceiptItemInfo


<MessageContract(WrapperName:="LoadAgencyReceiptItemInfo.Request")> _
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class

Partial Public Class RequestData
	Inherits RequestDataBase
End Class
End Namespace
