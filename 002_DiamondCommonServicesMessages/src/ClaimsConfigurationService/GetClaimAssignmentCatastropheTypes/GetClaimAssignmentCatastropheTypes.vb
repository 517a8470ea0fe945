' Defines the GetClaimAssignmentCatastropheTypes message pair: a request body with no members of
' its own, and a response body whose Items collection returns ComboData entries.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects


Namespace Global.Diamond.Common.Services.Messages.ClaimsConfigurationService.GetClaimAssignmentCatastropheTypes

    ''' <summary>
    ''' This class declares no members of its own, so the request body holds only what
    ''' RequestDataBase contributes.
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
    ''' KnownType registers ComboData, the element type of Items, with the serializer.
    ''' </summary>
    <DataContract, KnownType(GetType(ComboData))>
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
        ''' With no Name given, the member is serialized as Items. The auto-property has no
        ''' initializer, so Items is Nothing until assigned, and a Nothing value is omitted. An
        ''' empty collection is still written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Items As InsCollection(Of ComboData)
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    <MessageContract(WrapperName:="GetClaimAssignmentCatastropheTypes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="GetClaimAssignmentCatastropheTypes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
