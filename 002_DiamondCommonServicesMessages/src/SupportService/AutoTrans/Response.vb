Namespace SupportService.AutoTrans

    ''' <summary>
    ''' The service response object for AutoTrans.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="AutoTrans.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
