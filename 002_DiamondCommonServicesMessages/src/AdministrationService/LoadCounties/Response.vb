' Defines the reply to a county load: a collection of HurricaneBlackoutCounties items named
' HurricaneCounties, wrapped as LoadCounties.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadCounties

    <DataContract()>
    <KnownType(GetType(HurricaneBlackoutCounties))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only Nothing is omitted; an empty collection is still written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property HurricaneCounties As InsCollection(Of HurricaneBlackoutCounties)

    End Class

    <MessageContract(WrapperName:="LoadCounties.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
