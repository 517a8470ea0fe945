' Defines the WCF messages for a policy search by phone number, built on the PolicySearch base
' classes. The request hides the inherited PartialMatch option from the editor and normalizes
' PhoneNumber through three serialization callbacks.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.SearchByPhoneNumber

<DataContract()>
Public Class RequestData
    Inherits PolicySearch.RequestDataBase

    <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)>
    Private m_PhoneNumber As String

    ''' <summary>
    ''' The override only forwards to the base property. Its effect comes from the EditorBrowsable
    ''' attribute, which hides PartialMatch from IntelliSense while leaving it settable in code.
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


    Public Property PhoneNumber As String
        Get
            Return m_PhoneNumber
        End Get
        Set(value As String)
            m_PhoneNumber = value
        End Set
    End Property

    ''' <summary>
    ''' A blank PhoneNumber is set to Nothing so it is not written. The next two callbacks set it
    ''' back to String.Empty after writing and after reading.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_PhoneNumber) Then
            m_PhoneNumber = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_PhoneNumber Is Nothing Then
            m_PhoneNumber = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_PhoneNumber Is Nothing Then
            m_PhoneNumber = String.Empty
        End If
    End Sub

End Class

<DataContract()>
<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))>
Public Class ResponseData
    Inherits PolicySearch.ResponseDataBase

End Class

<MessageContract(WrapperName:="SearchByPhoneNumber.Request")>
Public Class Request
    Inherits PolicySearch.RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="SearchByPhoneNumber.Response")>
Public Class Response
    Inherits PolicySearch.ResponseBase(Of ResponseData)

End Class
End Namespace
