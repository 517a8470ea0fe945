' Request and reply for obtaining a third-party payment URL for a policy image. The request names
' the image by id and number and carries a flag asking for enhanced status details; the reply
' returns the URL string. The reply's serialization callbacks keep blank URLs off the wire, yet
' code on either side reads an empty string rather than Nothing once writing or reading has
' finished.
Namespace PolicyService.GetThirdPartyPaymentURL

    <System.ServiceModel.MessageContract(WrapperName:="GetThirdPartyPaymentURL.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
        Private m_PolicyId As Integer

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> _
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' False is the default and is not sent, so this flag only appears in the message when it
        ''' is set.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ReturnEnhancedStatusDetails")> _
        Private m_ReturnEnhancedStatusDetails As Boolean

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property ReturnEnhancedStatusDetails() As Boolean
            Get
                Return m_ReturnEnhancedStatusDetails
            End Get
            Set(ByVal value As Boolean)
                m_ReturnEnhancedStatusDetails = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetThirdPartyPaymentURL.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="URL")> _
        Private m_URL As String

        Public Property URL() As String
            Get
                Return m_URL
            End Get
            Set(ByVal value As String)
                m_URL = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing: a URL that is Nothing, empty or whitespace, such as "  ",
        ''' becomes Nothing so EmitDefaultValue drops it from the message.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_URL) Then m_URL = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing to undo the step above on the sender's copy; the original whitespace
        ''' is not restored, so "  " is left as "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_URL Is Nothing Then m_URL = String.Empty
        End Sub

        ''' <summary>
        ''' When the reply arrives without a URL element the field is still Nothing, so it is set to
        ''' "" and callers on the receiving side read "" from URL.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_URL Is Nothing Then m_URL = String.Empty
        End Sub
    End Class
End Namespace
