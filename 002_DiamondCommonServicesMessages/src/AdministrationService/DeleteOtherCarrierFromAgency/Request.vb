' Declares the message contract that carries RequestData for removing another carrier from an
' agency.
Namespace AdministrationService.DeleteOtherCarrierFromAgency

    <System.ServiceModel.MessageContract(WrapperName:="DeleteOtherCarrierFromAgency.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
