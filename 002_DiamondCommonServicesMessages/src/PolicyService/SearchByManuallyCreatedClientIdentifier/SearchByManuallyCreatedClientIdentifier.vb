' Builds policy search messages for a lookup by client identifier on the shared PolicySearch
' request, response and wrapper bases. The request adds only the ClientIdentifier string, and the
' response adds no members of its own apart from registering PolicySearchResult as a known type.
' ClientIdentifier is set to Nothing when blank before writing and to String.Empty when Nothing
' after writing or reading. As a result, a whitespace-only identifier is never sent.
Namespace PolicyService.SearchByManuallyCreatedClientIdentifier

    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits Messages.PolicyService.PolicySearch.RequestDataBase

        Public Sub New()

        End Sub

        <System.Runtime.Serialization.DataMember(Name:="ClientIdentifier", EmitDefaultValue:=False)> _
        Private m_ClientIdentifier As String
        Public Property ClientIdentifier() As String
            Get
                Return m_ClientIdentifier
            End Get
            Set(ByVal value As String)
                m_ClientIdentifier = value
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A blank identifier such as "  " is set to Nothing so it is omitted rather than sent
            ' as whitespace.
            If String.IsNullOrWhiteSpace(m_ClientIdentifier) Then m_ClientIdentifier = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ClientIdentifier Is Nothing Then m_ClientIdentifier = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' When the identifier was left out, the receiver ends up with String.Empty rather than
            ' Nothing.
            If m_ClientIdentifier Is Nothing Then m_ClientIdentifier = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Lets the serializer handle PolicySearchResult instances carried by this response, even
    ''' though ResponseData declares no members itself.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))> _
    Public Class ResponseData
        Inherits Messages.PolicyService.PolicySearch.ResponseDataBase

        Public Sub New()

        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SearchByManuallyCreatedClientIdentifier.Request")> _
    Public Class Request
        Inherits Messages.PolicyService.PolicySearch.RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SearchByManuallyCreatedClientIdentifier.Response")> _
    Public Class Response
        Inherits Messages.PolicyService.PolicySearch.ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class

End Namespace
