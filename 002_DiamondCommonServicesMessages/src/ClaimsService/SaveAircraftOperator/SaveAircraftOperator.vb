' Contracts for saving one aircraft operator. RequestData carries a single
' ClaimControlAircraftEntity inside Request, and the reply is a Response wrapping a ResponseData
' that adds no members to ResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.SaveAircraftOperator

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' If this is left Nothing, the member is not written at all and the service receives no
        ''' operator entity.
        ''' </summary>
        <DataMember(Name:="OperatorEntity", EmitDefaultValue:=False)>
        Public Property OperatorEntity As ClaimControlAircraftEntity
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="SaveAircraftOperator.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveAircraftOperator.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
