' Contracts for validating a shell policy. RequestData carries a DC.DCPolicy inside Request, and
' the reply is a Response wrapping a ResponseData with no members beyond ResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.ValidateShellPolicy

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="DCPolicy", EmitDefaultValue:=False)> _
        Public Property DCPolicy As DC.DCPolicy

    End Class

    ''' <summary>
    ''' This class declares no members, so any validation outcome must travel in members inherited
    ''' from ResponseDataBase.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="ValidateShellPolicy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateShellPolicy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
