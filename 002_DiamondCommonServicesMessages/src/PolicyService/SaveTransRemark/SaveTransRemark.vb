' Sends remark text for a policy id and policy image number, and returns a Success flag.
' RequestData treats a blank RemarkTxt as absent: the field is set to Nothing just before
' serialization so it is left out, then reset to String.Empty after writing and after reading.
' Once either pass has run, code on both sides sees String.Empty instead of Nothing. A PolicyId or
' PolicyImageNum of 0 is likewise not written.
Namespace PolicyService.SaveTransRemark

    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits Messages.RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' Only non-zero image numbers are put on the wire. A 0 reaches the receiver as the Integer
        ''' default, which is also 0.
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RemarkTxt", EmitDefaultValue:=False)> _
        Private m_RemarkTxt As String

        Public Property RemarkTxt() As String
            Get
                Return m_RemarkTxt
            End Get
            Set(ByVal value As String)
                m_RemarkTxt = value
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Empty or whitespace-only remarks, such as a single tab, become Nothing here so that
            ' EmitDefaultValue omits them.
            If String.IsNullOrWhiteSpace(m_RemarkTxt) Then m_RemarkTxt = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores String.Empty after the write so the sender's object is not left holding
            ' Nothing.
            If m_RemarkTxt Is Nothing Then m_RemarkTxt = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Fills in String.Empty when the remark was omitted from the incoming message.
            If m_RemarkTxt Is Nothing Then m_RemarkTxt = String.Empty
        End Sub

    End Class

    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveTransRemark.Request")> _
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveTransRemark.Response")> _
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class

End Namespace
