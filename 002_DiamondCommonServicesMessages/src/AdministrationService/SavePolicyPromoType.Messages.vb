' Declares the SavePolicyPromoType response message, wrapping ResponseData under the
' SavePolicyPromoType.Response element name.
Namespace AdministrationService
Namespace SavePolicyPromoType
    <System.ServiceModel.MessageContract(WrapperName:="SavePolicyPromoType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
End Namespace
