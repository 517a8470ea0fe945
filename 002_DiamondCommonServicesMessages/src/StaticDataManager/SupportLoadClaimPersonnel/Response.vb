Namespace StaticDataManager.SupportLoadClaimPersonnel

    ''' <summary>
    ''' The service response object carrying the loaded claim personnel.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="SupportLoadClaimPersonnel.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
