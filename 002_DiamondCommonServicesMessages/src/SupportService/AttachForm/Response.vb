Imports System.ServiceModel

Namespace SupportService.AttachForm

    ''' <summary>
    ''' The service response object for AttachForm.
    ''' </summary>
    <MessageContract(WrapperName:="AttachForm.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
