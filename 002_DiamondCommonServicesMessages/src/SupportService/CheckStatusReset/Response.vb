Namespace SupportService.CheckStatusReset

    ''' <summary>
    ''' The service response object for CheckStatusReset.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="CheckStatusReset.Response")>
  Public Class Response : Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
