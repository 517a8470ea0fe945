Namespace DocumentService.GetDocumentItemByID
''' <summary>
''' WrapperName fixes the SOAP body element name; renaming it breaks clients built against the
''' current contract.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="GetDocumentItemByID.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
End Class

<System.ServiceModel.MessageContract(WrapperName:="GetDocumentItemByID.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
End Class
End Namespace
