Namespace ClaimsService

Namespace CloseFeatureRecord

    ''' <summary>
    ''' Used to close the TEMP Claim Record.  
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="CloseFeatureRecord.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
