Namespace SupportService.AutoTrans

    ''' <summary>
    ''' The service request object for AutoTrans.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="AutoTrans.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

End Namespace
