' Defines the GetVehicleOtherAdjustmentTypes message pair: a request body with no members of its
' own, and a response body that returns OtherAdjustmentType entries in Items. Message contracts
' derived from RequestBase and ResponseBase wrap both.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.Configuration.Vehicle


Namespace Global.Diamond.Common.Services.Messages.ClaimsConfigurationService.GetVehicleOtherAdjustmentTypes

    ''' <summary>
    ''' No members are declared, so only RequestDataBase shapes this body.
    ''' </summary>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
#Region " Type Member(s) "
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    ''' <summary>
    ''' OtherAdjustmentType is registered with the serializer as a known type for Items.
    ''' </summary>
    <DataContract, KnownType(GetType(OtherAdjustmentType))>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Type Member(s) "
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
        ''' <summary>
        ''' This starts as Nothing because the auto-property has no initializer. EmitDefaultValue
        ''' False drops a Nothing list from the message, but an empty list is still sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Items As List(Of OtherAdjustmentType)
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    <MessageContract(WrapperName:="GetVehicleOtherAdjustmentTypes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="GetVehicleOtherAdjustmentTypes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
