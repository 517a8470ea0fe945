' Defines the WCF messages for a policy search by address, built on the shared PolicySearch base
' classes. The request holds the address parts as strings plus integer country and state ids, and
' the response adds nothing beyond its base. Three serialization callbacks run in a fixed order
' around each message. Blanks are turned into Nothing before writing, restored to String.Empty
' after writing, and missing members are set to String.Empty after reading, so the string
' properties are not left Nothing after either step.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.SearchByAddress

<DataContract()>
Public Class RequestData
    Inherits PolicySearch.RequestDataBase

    'Address Parameters
    <DataMember(Name:="AparmentOrSuiteNumber", EmitDefaultValue:=False)>
    Private m_AparmentOrSuiteNumber As String
    <DataMember(Name:="City", EmitDefaultValue:=False)>
    Private m_City As String
    ''' <summary>
    ''' CountryId and StateId are integers, so a value of 0 is omitted from the message; the
    ''' callbacks below do not touch them.
    ''' </summary>
    <DataMember(Name:="CountryId", EmitDefaultValue:=False)>
    Private m_CountryId As Integer
    <DataMember(Name:="HouseNumber", EmitDefaultValue:=False)>
    Private m_HouseNumber As String
    <DataMember(Name:="PostOfficeBox", EmitDefaultValue:=False)>
    Private m_PostOfficeBox As String
    <DataMember(Name:="StreetName", EmitDefaultValue:=False)>
    Private m_StreetName As String
    <DataMember(Name:="StateId", EmitDefaultValue:=False)>
    Private m_StateId As Integer
    <DataMember(Name:="ZipCode", EmitDefaultValue:=False)>
    Private m_ZipCode As String
    <DataMember(Name:="County", EmitDefaultValue:=False)>
    Private m_County As String


    ''' <summary>
    ''' The property and its wire name are both spelled AparmentOrSuiteNumber, and renaming either
    ''' changes the contract.
    ''' </summary>
    Public Property AparmentOrSuiteNumber As String
        Get
            Return m_AparmentOrSuiteNumber
        End Get
        Set(value As String)
            m_AparmentOrSuiteNumber = value
        End Set
    End Property
    Public Property City As String
        Get
            Return m_City
        End Get
        Set(value As String)
            m_City = value
        End Set
    End Property
    Public Property CountryId As Integer
        Get
            Return m_CountryId
        End Get
        Set(value As Integer)
            m_CountryId = value
        End Set
    End Property

    Public Property HouseNumber As String
        Get
            Return m_HouseNumber
        End Get
        Set(value As String)
            m_HouseNumber = value
        End Set
    End Property

    Public Property PostOfficeBox As String
        Get
            Return m_PostOfficeBox
        End Get
        Set(value As String)
            m_PostOfficeBox = value
        End Set
    End Property

    Public Property StreetName As String
        Get
            Return m_StreetName
        End Get
        Set(value As String)
            m_StreetName = value
        End Set
    End Property

    Public Property StateId As Integer
        Get
            Return m_StateId
        End Get
        Set(value As Integer)
            m_StateId = value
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

    Public Property County As String
        Get
            Return m_County
        End Get
        Set(value As String)
            m_County = value
        End Set
    End Property


    ''' <summary>
    ''' Runs just before the object is written. Each address string that is Nothing, empty or
    ''' whitespace is set to Nothing so EmitDefaultValue drops its element entirely; for example,
    ''' City = "   " produces no City element. The integer ids are skipped here because 0 is already
    ''' omitted.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_AparmentOrSuiteNumber) Then
            m_AparmentOrSuiteNumber = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_City) Then
            m_City = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_HouseNumber) Then
            m_HouseNumber = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_PostOfficeBox) Then
            m_PostOfficeBox = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_StreetName) Then
            m_StreetName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ZipCode) Then
            m_ZipCode = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_County) Then
            m_County = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs after writing and turns each Nothing back into String.Empty, so the sender's object
    ''' keeps non-null strings. A City that was "   " before the call is "" afterwards, not its old
    ''' value.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_AparmentOrSuiteNumber Is Nothing Then
            m_AparmentOrSuiteNumber = String.Empty
        End If
        If m_City Is Nothing Then
            m_City = String.Empty
        End If
        If m_HouseNumber Is Nothing Then
            m_HouseNumber = String.Empty
        End If
        If m_PostOfficeBox Is Nothing Then
            m_PostOfficeBox = String.Empty
        End If
        If m_StreetName Is Nothing Then
            m_StreetName = String.Empty
        End If
        If m_ZipCode Is Nothing Then
            m_ZipCode = String.Empty
        End If
        If m_County Is Nothing Then
            m_County = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Runs after reading. Elements that were not in the message leave their fields Nothing,
    ''' because no constructor runs, so each is set to String.Empty here. Tracing City = "   "
    ''' through both sides: the sender omits it, and the receiver gets Nothing and ends with "".
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_AparmentOrSuiteNumber Is Nothing Then
            m_AparmentOrSuiteNumber = String.Empty
        End If
        If m_City Is Nothing Then
            m_City = String.Empty
        End If
        If m_HouseNumber Is Nothing Then
            m_HouseNumber = String.Empty
        End If
        If m_PostOfficeBox Is Nothing Then
            m_PostOfficeBox = String.Empty
        End If
        If m_StreetName Is Nothing Then
            m_StreetName = String.Empty
        End If
        If m_ZipCode Is Nothing Then
            m_ZipCode = String.Empty
        End If
        If m_County Is Nothing Then
            m_County = String.Empty
        End If
    End Sub

End Class

<DataContract()>
<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))>
Public Class ResponseData
    Inherits PolicySearch.ResponseDataBase

End Class

''' <summary>
''' The wrapper name sets the element that encloses the message body, so it must match what the
''' service and its clients expect.
''' </summary>
<MessageContract(WrapperName:="SearchByAddress.Request")>
Public Class Request
    Inherits PolicySearch.RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="SearchByAddress.Response")>
Public Class Response
    Inherits PolicySearch.ResponseBase(Of ResponseData)

End Class
End Namespace
