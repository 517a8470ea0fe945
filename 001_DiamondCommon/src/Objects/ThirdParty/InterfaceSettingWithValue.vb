Namespace Objects.ThirdParty

    ''' <summary>
    ''' Base of the interface setting rows that carry a value for one configuration, setting and
    ''' environment (InterfaceConfigSettings and its agency and dynamic links). Each row keeps its
    ''' own fields; this base names the members they share.
    ''' </summary>
    <Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public MustInherit Class InterfaceSettingWithValue
        Inherits InsObject

        Public MustOverride Property InterfaceConfigId As Integer
        Public MustOverride Property InterfaceSettingsId As Integer
        Public MustOverride Property EnvironmentId As Integer
        Public MustOverride Property Value As String
    End Class
End Namespace
