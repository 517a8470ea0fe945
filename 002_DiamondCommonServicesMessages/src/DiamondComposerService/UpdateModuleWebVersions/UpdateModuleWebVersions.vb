' Defines the message pair for updating module web versions. The request names a customer, module,
' target version, disposition, revision and user, and carries one WebVersion; the response returns
' a collection of new WebVersion objects. Both payloads are bound to the generic bases under the
' UpdateModuleWebVersion wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace DiamondComposerService.UpdateModuleWebVersions
    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property CustomerId As Short

        <DataMember(EmitDefaultValue:=False)> Public Property ModuleId As Short

        ''' <summary>
        ''' EmitDefaultValue True writes this and DispositionId even at 0, so the receiver gets the
        ''' exact value the sender held, -1 when it was left at its initializer, instead of a
        ''' default that deserialization would not restore.
        ''' </summary>
        <DataMember(EmitDefaultValue:=True)> Public Property TargetProductTypeVersionId As Integer = -1

        <DataMember(EmitDefaultValue:=True)> Public Property DispositionId As Short = -1

        ''' <summary>
        ''' Zero revision, a Nothing WebVersion and zero UsersId are left out and read back as those
        ''' same defaults.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property RevisionNum As Integer

        <DataMember(EmitDefaultValue:=False)> Public Property WebVersion As Objects.Web.WebVersion

        <DataMember(EmitDefaultValue:=False)> Public Property UsersId As Integer
    End Class

    <DataContract> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Left out of the message when Nothing; unlike the lazily created lists elsewhere, this
        ''' property can be read as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property NewWebVersions As InsCollection(Of Objects.Web.WebVersion)

        <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' The wrapper names use the singular UpdateModuleWebVersion, which is what appears on the
    ''' wire.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateModuleWebVersion.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateModuleWebVersion.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
