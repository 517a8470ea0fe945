' Defines the GetMedicalTreatmentTypes message pair: a request body with no members of its own,
' and a response body returning a List of TreatmentType as Items. Message contracts built on
' RequestBase and ResponseBase wrap both bodies.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.Configuration.Medical


Namespace Global.Diamond.Common.Services.Messages.ClaimsConfigurationService.GetMedicalTreatmentTypes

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
    ''' Registers TreatmentType with the serializer, matching the element type of Items.
    ''' </summary>
    <DataContract, KnownType(GetType(TreatmentType))>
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
        ''' Here the DataMember sits on an auto-property, so the serializer reads and writes it
        ''' through the property under the name Items. It begins as Nothing, and while it is Nothing
        ''' it is left out of the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Items As List(Of TreatmentType)
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    <MessageContract(WrapperName:="GetMedicalTreatmentTypes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="GetMedicalTreatmentTypes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
