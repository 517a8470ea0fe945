' Defines the WCF messages for a policy search by full name, using the PolicySearch base classes
' for the request and response. The request's callbacks drop a blank Name from the message and
' restore it to String.Empty once writing or reading is done.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.SearchByFullName

<DataContract()>
Public Class RequestData
    Inherits PolicySearch.RequestDataBase

    <DataMember(Name:="Name", EmitDefaultValue:=False)>
    Private m_Name As String

    Public Property Name As String
        Get
            Return m_Name
        End Get
        Set(value As String)
            m_Name = value
        End Set
    End Property

    ''' <summary>
    ''' Called before writing: an empty or whitespace Name is set to Nothing so EmitDefaultValue
    ''' omits it, and OnSerializedMethod sets it back to String.Empty afterwards.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Name) Then
            m_Name = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Name Is Nothing Then
            m_Name = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Name Is Nothing Then
            m_Name = String.Empty
        End If
    End Sub

End Class

<DataContract()>
<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))>
Public Class ResponseData
    Inherits PolicySearch.ResponseDataBase

End Class

<MessageContract(WrapperName:="SearchByFullName.Request")>
Public Class Request
    Inherits PolicySearch.RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="SearchByFullName.Response")>
Public Class Response
    Inherits PolicySearch.ResponseBase(Of ResponseData)

End Class
End Namespace
