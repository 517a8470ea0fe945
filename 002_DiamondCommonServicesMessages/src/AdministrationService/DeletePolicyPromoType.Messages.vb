' Messages for deleting a policy promo type by its integer id. The response payload declares no
' members beyond ResponseDataBase.
Imports Diamond.Common.Objects.SystemData

Namespace AdministrationService
Namespace DeletePolicyPromoType

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Objects.Administration.Users))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because EmitDefaultValue is False, an id of 0 is left out of the message and arrives as
        ''' 0. An explicit 0 therefore reads the same as an unset id.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyPromoTypeId", EmitDefaultValue:=False)>
        Public PolicyPromoTypeId As Integer
    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Objects.Administration.Users))>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePolicyPromoType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePolicyPromoType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
