' Defines the GetVehicleImpactPoints message pair. The request body carries an optional
' configuration identifier, and the response body returns ImpactPoint entries in Items.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.Configuration.Vehicle


Namespace Global.Diamond.Common.Services.Messages.ClaimsConfigurationService.GetVehicleImpactPoints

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
        ''' <summary>
        ''' The default of Integer? is Nothing, not 0. A ConfigurationId of Nothing is omitted,
        ''' while 0 is a set value and is written as 0, so the receiver can tell no value from zero.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ConfigurationId As Integer?
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    ''' <summary>
    ''' Registers ImpactPoint, the element type of Items.
    ''' </summary>
    <DataContract, KnownType(GetType(ImpactPoint))>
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
        ''' Serialized through the auto-property as Items. A Nothing value is omitted and arrives as
        ''' Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Items As List(Of ImpactPoint)
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    <MessageContract(WrapperName:="GetVehicleImpactPoints.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="GetVehicleImpactPoints.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
