' Messages for a policy search by email address, built on the policy-search request and reply
' bases rather than the general ones. The request adds one email address, normalized by
' serialization callbacks; the reply adds no members and registers PolicySearchResult as a known
' type.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.Messages.PolicyService.PolicySearch


Namespace PolicyService.SearchByEmailAddress
    <System.ServiceModel.MessageContract(WrapperName:="SearchByEmailAddress.Request")>
    Public Class Request
        Inherits PolicySearch.RequestBase(Of RequestData)
    End Class

    <DataContract()>
    Public Class RequestData
        Inherits PolicySearch.RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="EmailAddress")> _
        Private m_EmailAddress As String

        Public Property EmailAddress() As String
            Get
                Return m_EmailAddress
            End Get
            Set(ByVal value As String)
                m_EmailAddress = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, a blank or whitespace-only address becomes Nothing so it is omitted from
        ''' the message.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_EmailAddress) Then m_EmailAddress = Nothing
        End Sub

        ''' <summary>
        ''' After writing, a Nothing address on the sender becomes "", so "  " ends up as "".
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
        End Sub

        ''' <summary>
        ''' An address missing from the incoming message is turned into "", so after deserialization
        ''' the receiver reads "" rather than Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SearchByEmailAddress.Response")>
    Public Class Response
        Inherits PolicySearch.ResponseBase(Of ResponseData)
    End Class

    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))>
    Public Class ResponseData
        Inherits PolicySearch.ResponseDataBase
    End Class
End Namespace
