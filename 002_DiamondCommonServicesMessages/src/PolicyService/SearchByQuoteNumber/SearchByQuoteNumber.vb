' Defines the WCF messages for a policy search by quote number on the PolicySearch base classes.
' The request carries QuoteNumber and hides the inherited PartialMatch from the editor. Its three
' callbacks ensure a blank number is not sent and the field is String.Empty rather than Nothing
' afterwards.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.SearchByQuoteNumber

<DataContract()>
Public Class RequestData
    Inherits PolicySearch.RequestDataBase

    <DataMember(Name:="QuoteNumber", EmitDefaultValue:=False)>
    Private m_QuoteNumber As String

    ''' <summary>
    ''' The override forwards both accessors to the base class unchanged; only the EditorBrowsable
    ''' attribute differs.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Overrides Property PartialMatch As Boolean
        Get
            Return MyBase.PartialMatch
        End Get
        Set(value As Boolean)
            MyBase.PartialMatch = value
        End Set
    End Property
    Public Property QuoteNumber As String
        Get
            Return m_QuoteNumber
        End Get
        Set(value As String)
            m_QuoteNumber = value
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_QuoteNumber) Then
            m_QuoteNumber = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_QuoteNumber Is Nothing Then
            m_QuoteNumber = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' If the message had no QuoteNumber element, the field is Nothing after reading because no
    ''' constructor or initializer runs, so it is set to String.Empty here.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_QuoteNumber Is Nothing Then
            m_QuoteNumber = String.Empty
        End If
    End Sub

End Class

<DataContract()>
<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))>
Public Class ResponseData
    Inherits PolicySearch.ResponseDataBase

End Class

<MessageContract(WrapperName:="SearchByQuoteNumber.Request")>
Public Class Request
    Inherits PolicySearch.RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="SearchByQuoteNumber.Response")>
Public Class Response
    Inherits PolicySearch.ResponseBase(Of ResponseData)

End Class
End Namespace
