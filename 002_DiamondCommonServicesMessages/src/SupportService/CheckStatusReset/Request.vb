Namespace SupportService.CheckStatusReset

    ''' <summary>
    ''' The service request object for CheckStatusReset.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="CheckStatusReset.Request")>
  Public Class Request : Inherits RequestBase(Of RequestData)

  End Class

End Namespace
