' Messages for a policy search by tail number, built on the policy-search bases. The request adds
' a tail number and a ShowNewestItemsFirst flag, and serialization callbacks make a blank tail
' number travel as an omitted element but read as an empty string; the reply adds no members and
' registers PolicySearchResult as a known type.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.Messages.PolicyService.PolicySearch


Namespace PolicyService.SearchByTailNumber
    <System.ServiceModel.MessageContract(WrapperName:="SearchByTailNumber.Request")>
    Public Class Request
        Inherits PolicySearch.RequestBase(Of RequestData)
    End Class

    <DataContract()>
    Public Class RequestData
        Inherits PolicySearch.RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="TailNumber")> _
        Private m_TailNumber As String

        ''' <summary>
        ''' False is the default and is not written, so only a True request carries this element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ShowNewestItemsFirst")> _
        Private m_ShowNewestItemsFirst As Boolean


        Public Property TailNumber() As String
            Get
                Return m_TailNumber
            End Get
            Set(ByVal value As String)
                m_TailNumber = value
            End Set
        End Property

        Public Property ShowNewestItemsFirst() As Boolean
            Get
                Return m_ShowNewestItemsFirst
            End Get
            Set(ByVal value As Boolean)
                m_ShowNewestItemsFirst = value
            End Set
        End Property

        ''' <summary>
        ''' Blank or whitespace-only values, such as " ", are cleared to Nothing before writing so
        ''' that no element is emitted.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_TailNumber) Then m_TailNumber = Nothing
        End Sub

        ''' <summary>
        ''' Restores the sender's copy to "" after writing; the whitespace is not kept.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_TailNumber Is Nothing Then m_TailNumber = String.Empty
        End Sub

        ''' <summary>
        ''' An absent tail number in an incoming request becomes "", so code reading it on the
        ''' receiving side gets "" rather than Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_TailNumber Is Nothing Then m_TailNumber = String.Empty
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SearchByTailNumber.Response")>
    Public Class Response
        Inherits PolicySearch.ResponseBase(Of ResponseData)
    End Class

    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))>
    Public Class ResponseData
        Inherits PolicySearch.ResponseDataBase
    End Class
End Namespace
