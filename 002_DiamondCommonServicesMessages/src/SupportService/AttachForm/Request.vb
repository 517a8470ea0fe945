Imports System.ServiceModel

Namespace SupportService.AttachForm

    ''' <summary>
    ''' The service request object for AttachForm.
    ''' </summary>
    <MessageContract(WrapperName:="AttachForm.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

  End Class

End Namespace
