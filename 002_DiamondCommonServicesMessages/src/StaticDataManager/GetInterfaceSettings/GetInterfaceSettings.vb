' Carries the request and reply for fetching interface configuration settings. The request sends a
' cache edition, interface type, version and effective date as plain values. The reply returns a
' cache edition, a collection of InterfaceConfig entries and the active environment.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace StaticDataManager.GetInterfaceSettings

    <DataContract()> _
    <KnownType(GetType(Enums.[Interface].InterfaceType))> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue:=False a value of 0 is left out and the receiver reads 0 again, so
        ''' 0 cannot be told apart from unset. EffDate behaves the same way with Date.MinValue.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property CacheEdition As Integer

        <DataMember(EmitDefaultValue:=False)> _
        Public Property InterfaceType As Integer

        <DataMember(EmitDefaultValue:=False)> _
        Public Property VersionId As Integer

        <DataMember(EmitDefaultValue:=False)> _
        Public Property EffDate As Date
    End Class

    <DataContract()> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceConfig))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
            ' The constructor runs only for replies built locally. A deserialized reply with no
            ' Configurations element leaves this property Nothing.
            Configurations = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfig)()
        End Sub

        <DataMember(EmitDefaultValue:=False)> _
        Public Property CacheEdition As Integer

        <DataMember(EmitDefaultValue:=False)> _
        Public Property Configurations As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfig)

        <DataMember(EmitDefaultValue:=False)> _
        Public Property ActiveEnvironment As Objects.ThirdParty.InterfaceEnvironment
    End Class

    <MessageContract(WrapperName:="GetInterfaceSettings.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="GetInterfaceSettings.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

End Namespace
