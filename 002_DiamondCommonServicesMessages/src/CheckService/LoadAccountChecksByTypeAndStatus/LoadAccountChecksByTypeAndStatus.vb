' Defines the messages for loading checks for a bank account, filtered by check type and check
' status ids. The response returns a collection of `Checks` objects.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.LoadAccountChecksByTypeAndStatus

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The three ids are omitted from the message when they are 0, and the receiver reads a
        ''' missing id as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property BankAccountId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property CheckTypeId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property CheckStatusTypeId As Integer

    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Checks.Checks))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This auto-property has no lazy initializer, so it is Nothing until it is assigned. After
        ''' deserializing a response with no checks, callers must allow for Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Checks() As Objects.InsCollection(Of Objects.Checks.Checks)

    End Class

    <MessageContract(WrapperName:="LoadAccountChecksByTypeAndStatus.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAccountChecksByTypeAndStatus.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
