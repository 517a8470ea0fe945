' Defines the WCF messages for a policy search by person name, with an optional birth date and ZIP
' code, on the PolicySearch base classes. The three name parts share one pattern: blanks are
' dropped from the written message, then reset to String.Empty after writing and after reading.
' BirthDate and ZipCode are outside that pattern.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.SearchByName

<DataContract()>
Public Class RequestData
    Inherits PolicySearch.RequestDataBase

    ''' <summary>
    ''' These String.Empty initializers hold only for objects built with New. DataContractSerializer
    ''' does not run them on deserialization, which is why OnDeserializedMethod sets missing names
    ''' to String.Empty.
    ''' </summary>
    <DataMember(Name:="FirstName", EmitDefaultValue:=False)>
    Private m_FirstName As String = String.Empty
    <DataMember(Name:="MiddleName", EmitDefaultValue:=False)>
    Private m_MiddleName As String = String.Empty
    <DataMember(Name:="LastName", EmitDefaultValue:=False)>
    Private m_LastName As String = String.Empty
    ''' <summary>
    ''' A BirthDate left at its default Date value is omitted from the message and reads back as
    ''' that same default.
    ''' </summary>
    <DataMember(Name:="BirthDate", EmitDefaultValue:=False)>
    Private m_BirthDate As Date
    ''' <summary>
    ''' ZipCode has no initializer and the callbacks do not handle it, so it can be Nothing on
    ''' either side, and a whitespace value is written as is.
    ''' </summary>
    <DataMember(Name:="ZipCode", EmitDefaultValue:=False)>
    Private m_ZipCode As String

    Public Property FirstName As String
        Get
            Return m_FirstName
        End Get
        Set(value As String)
            m_FirstName = value
        End Set
    End Property
    Public Property MiddleName As String
        Get
            Return m_MiddleName
        End Get
        Set(value As String)
            m_MiddleName = value
        End Set
    End Property
    Public Property LastName As String
        Get
            Return m_LastName
        End Get
        Set(value As String)
            m_LastName = value
        End Set
    End Property
    Public Property BirthDate As Date
        Get
            Return m_BirthDate
        End Get
        Set(value As Date)
            m_BirthDate = value
        End Set
    End Property
    Public Property ZipCode As String
        Get
            Return m_ZipCode
        End Get
        Set(value As String)
            m_ZipCode = value
        End Set
    End Property

    ''' <summary>
    ''' For example, FirstName "A", MiddleName " " and LastName "" write only FirstName, and after
    ''' the call MiddleName and LastName are both "".
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_FirstName) Then
            m_FirstName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_MiddleName) Then
            m_MiddleName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LastName) Then
            m_LastName = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_FirstName Is Nothing Then
            m_FirstName = String.Empty
        End If
        If m_MiddleName Is Nothing Then
            m_MiddleName = String.Empty
        End If
        If m_LastName Is Nothing Then
            m_LastName = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_FirstName Is Nothing Then
            m_FirstName = String.Empty
        End If
        If m_MiddleName Is Nothing Then
            m_MiddleName = String.Empty
        End If
        If m_LastName Is Nothing Then
            m_LastName = String.Empty
        End If
    End Sub

End Class

<DataContract()>
<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))>
Public Class ResponseData
    Inherits PolicySearch.ResponseDataBase

End Class

<MessageContract(WrapperName:="SearchByName.Request")>
Public Class Request
    Inherits PolicySearch.RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="SearchByName.Response")>
Public Class Response
    Inherits PolicySearch.ResponseBase(Of ResponseData)

End Class
End Namespace
