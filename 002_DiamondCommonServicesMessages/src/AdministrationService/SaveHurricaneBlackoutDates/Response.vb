' Defines the reply to a blackout save, which returns a process log id, a success flag and a
' blackout id and is wrapped as SaveHurricaneBlackoutDates.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveHurricaneBlackoutDates

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Each of the three members is omitted at 0 or False, so a reply with all defaults carries
        ''' none of them.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property GenericProcessLogId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property OperationSuccessful As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property HurricaneBlackoutId As Integer

    End Class

    <MessageContract(WrapperName:="SaveHurricaneBlackoutDates.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
