' Defines the WCF message pair for saving a vehicle operator. The request carries one
' ClaimControlVehicleEntity and the response adds nothing to ResponseDataBase, with Request and
' Response binding them to the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveVehicleOperator

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' If the entity is Nothing, the member is omitted and the service receives Nothing.
        ''' </summary>
        <DataMember(Name:="OperatorEntity", EmitDefaultValue:=False)> _
        Private m_OperatorEntity As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicleEntity

        Public Property OperatorEntity() As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicleEntity
            Get
                Return Me.m_OperatorEntity
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicleEntity)
                Me.m_OperatorEntity = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="SaveVehicleOperator.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveVehicleOperator.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
