' Defines the message pair for updating one web version. The request carries the WebVersion with
' its customer, module, target version, disposition, revision, user and a flag for using the
' published development copy, and the response returns the resulting WebVersionId and a Success
' flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.UpdateWebVersion

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property CustomerId As Short

        <DataMember(EmitDefaultValue:=False)> Public Property ModuleId As Short

        ''' <summary>
        ''' Always written, even at 0, so an explicit -1 from the sender reaches the receiver
        ''' instead of being lost to the zero that an omitted member would leave after
        ''' deserialization.
        ''' </summary>
        <DataMember(EmitDefaultValue:=True)> Public Property TargetProductTypeVersionId As Integer = -1

        <DataMember(EmitDefaultValue:=True)> Public Property DispositionId As Short = -1

        <DataMember(EmitDefaultValue:=False)> Public Property RevisionNum As Integer

        <DataMember(EmitDefaultValue:=False)> Public Property WebVersion As Objects.Web.WebVersion

        ''' <summary>
        ''' A False value is left out and also reads back as False, so senders only need to set this
        ''' when it is True.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property UsePublishedDevelopment As Boolean = False

        <DataMember(EmitDefaultValue:=False)> Public Property UsersId As Integer
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A zero id and a False Success are both left out, so an unsuccessful response reads as 0
        ''' and False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property WebVersionId As Integer
        <DataMember(EmitDefaultValue:=False)> Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="UpdateWebVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateWebVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
