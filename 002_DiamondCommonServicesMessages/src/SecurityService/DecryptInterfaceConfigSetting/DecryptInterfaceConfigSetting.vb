Namespace SecurityService.DecryptInterfaceConfigSetting
    ''' <summary>
    ''' This is the object data contract used to transmit a request for InterfaceConfigs between client and middle tier
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Member Variables "

        ''' <summary>
        ''' The request to process. 
        ''' </summary>
        ''' <remarks></remarks>
        <Runtime.Serialization.DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> _
        Protected m_InterfaceConfigId As Integer

        ''' <summary>
        ''' For strings, only Nothing is omitted. The callbacks below turn blank text into Nothing
        ''' first, so blank text is left out too.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="EncryptedText", EmitDefaultValue:=False)> _
        Protected m_EncryptedText As String

#End Region

#Region " Properties "

        ''' <summary>
        ''' An InterfaceConfigId of 0 is not emitted and arrives as 0.
        ''' </summary>
        Public Property InterfaceConfigId As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceConfigId = Value
            End Set
        End Property

        Public Property EncryptedText As String
            Get
                Return m_EncryptedText
            End Get
            Set(ByVal Value As String)
                m_EncryptedText = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Before writing, empty or whitespace-only text becomes Nothing so EmitDefaultValue drops
        ''' it. For example, "   " is not sent at all.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'Handle IS difference between Nothing and NullOrEmpty
            If String.IsNullOrWhiteSpace(m_EncryptedText) Then m_EncryptedText = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing is restored to String.Empty so the sender's object never keeps
        ''' Nothing. A value of "   " is therefore left as "" on the sender.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'Handle IS difference between Nothing and NullOrEmpty
            If m_EncryptedText Is Nothing Then m_EncryptedText = String.Empty
        End Sub

        ''' <summary>
        ''' An absent EncryptedText deserializes as Nothing, and this turns it into String.Empty so
        ''' the service never sees Nothing.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'Handle IS difference between Nothing and NullOrEmpty
            If m_EncryptedText Is Nothing Then m_EncryptedText = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' This is the object data contract used to return an InterfaceConfig to the client
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Member Variables "

        <Runtime.Serialization.DataMember(Name:="PlainText", EmitDefaultValue:=False)> _
        Private m_PlainText As String

#End Region

#Region " Properties "

        Public Property PlainText As String
            Get
                Return m_PlainText
            End Get
            Set(ByVal value As String)
                m_PlainText = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' PlainText gets the same handling: blank text is dropped from the message, and the client
        ''' always reads a string that is not Nothing.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'Handle IS difference between Nothing and NullOrEmpty
            If String.IsNullOrWhiteSpace(m_PlainText) Then m_PlainText = Nothing
        End Sub

        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'Handle IS difference between Nothing and NullOrEmpty
            If m_PlainText Is Nothing Then m_PlainText = String.Empty
        End Sub

        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'Handle IS difference between Nothing and NullOrEmpty
            If m_PlainText Is Nothing Then m_PlainText = String.Empty
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DecryptInterfaceConfigSetting.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DecryptInterfaceConfigSetting.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
