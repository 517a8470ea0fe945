' Defines the request for saving hurricane blackout dates. RequestData carries a
' HurricaneBlackoutSetup, a blackout id and an asynchronous-processing flag. Request wraps it as
' SaveHurricaneBlackoutDates.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveHurricaneBlackoutDates

    ''' <summary>
    ''' The known types let the serializer read and write county and zip code objects wherever a
    ''' member's declared type does not name them exactly.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(HurricaneBlackoutSetup))>
    <KnownType(GetType(HurricaneBlackoutCounties))>
    <KnownType(GetType(HurricaneBlackoutZipCodes))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property HurricaneBlackoutSetup As HurricaneBlackoutSetup

        <DataMember(EmitDefaultValue:=False)>
        Public Property HurricaneBlackoutId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property ProcessAsynchronously As Boolean

    End Class

    <MessageContract(WrapperName:="SaveHurricaneBlackoutDates.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
