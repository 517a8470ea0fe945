Namespace StaticDataManager.SupportLoadClaimPersonnel

    ''' <summary>
    ''' The service request object to load claim personnel.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="SupportLoadClaimPersonnel.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

End Namespace
