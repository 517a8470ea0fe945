' Defines the request for loading counties, which carries a hurricane blackout id and a state id
' and is wrapped as LoadCounties.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadCounties

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Either id left at 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property HurricaneBlackoutId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property StateId As Integer

    End Class

    <MessageContract(WrapperName:="LoadCounties.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
