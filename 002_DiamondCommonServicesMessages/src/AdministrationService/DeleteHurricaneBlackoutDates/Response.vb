' Defines the reply to a blackout delete: ResponseData can return the affected blackout setups and
' a process log id, and Response wraps it as DeleteHurricaneBlackoutDates.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteHurricaneBlackoutDates

    <DataContract()>
    <KnownType(GetType(HurricaneBlackoutSetup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property HurricaneBlackoutDates As InsCollection(Of HurricaneBlackoutSetup)

        ''' <summary>
        ''' A log id of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property GenericProcessLogId As Integer

    End Class

    <MessageContract(WrapperName:="DeleteHurricaneBlackoutDates.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
