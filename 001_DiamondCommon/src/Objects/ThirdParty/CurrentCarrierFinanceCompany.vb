' Holds one finance company record, with its name, type, mailing address, loan number and premium
' amount due, as string fields that can be serialized as a data contract. Each public property
' reads its protected backing field directly and writes through the shared SetFieldValue helper.
' Three serialization callbacks keep the fields consistent. Before serializing, blank or
' whitespace-only values become Nothing so they are left out of the output. Afterwards they are
' set back to String.Empty, and after deserializing any missing member becomes String.Empty, so
' callers never see Nothing through a getter.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The wire name of each member is fixed by the Name in its DataMember attribute, so a field or
    ''' property can be renamed without changing the payload. Editing a Name string, or this
    ''' namespace, breaks compatibility with data written earlier.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class CurrentCarrierFinanceCompany
        Inherits InsObject

        ''' <summary>
        ''' Every field starts as String.Empty. EmitDefaultValue:=False omits a member only when it
        ''' holds the type default, Nothing. String.Empty would still be written, which is why
        ''' OnSerializingMethod turns blank values into Nothing first.
        ''' </summary>
        <DataMember(Name:="FinanceCompanyName", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyName As String = String.Empty
        <DataMember(Name:="FinanceCompanyType", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyType As String = String.Empty
        <DataMember(Name:="FinanceCompanyAddressHouseNumber", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyAddressHouseNumber As String = String.Empty
        <DataMember(Name:="FinanceCompanyAddressStreetName", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyAddressStreetName As String = String.Empty
        <DataMember(Name:="FinanceCompanyAddressAptNumber", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyAddressAptNumber As String = String.Empty
        <DataMember(Name:="FinanceCompanyAddressCity", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyAddressCity As String = String.Empty
        <DataMember(Name:="FinanceCompanyAddressState", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyAddressState As String = String.Empty
        <DataMember(Name:="FinanceCompanyAddressZipCode", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyAddressZipCode As String = String.Empty
        <DataMember(Name:="FinanceCompanyAddressZipCode4", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyAddressZipCode4 As String = String.Empty
        <DataMember(Name:="FinanceCompanyLoanNumber", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyLoanNumber As String = String.Empty
        ''' <summary>
        ''' The premium amount is stored as text. Nothing in this class parses, formats or
        ''' range-checks it, so a value like "125.50" passes through exactly as given.
        ''' </summary>
        <DataMember(Name:="FinanceCompanyPremiumAmountDue", EmitDefaultValue:=False)>
        Protected m_FinanceCompanyPremiumAmountDue As String = String.Empty

        ''' <summary>
        ''' Every property follows this pattern. The getter returns the field as it stands, and the
        ''' setter passes the field, the new value, the property name and True to SetFieldValue.
        ''' NameOf keeps the name argument in step if the property is renamed.
        ''' </summary>
        Public Property FinanceCompanyName() As String
            Get
                Return m_FinanceCompanyName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyName, Value, NameOf(FinanceCompanyName), True)
            End Set
        End Property

        Public Property FinanceCompanyType() As String
            Get
                Return m_FinanceCompanyType
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyType, Value, NameOf(FinanceCompanyType), True)
            End Set
        End Property

        ''' <summary>
        ''' House number, street name and apartment number are separate fields. No combined address
        ''' string is built anywhere in this class.
        ''' </summary>
        Public Property FinanceCompanyAddressHouseNumber() As String
            Get
                Return m_FinanceCompanyAddressHouseNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyAddressHouseNumber, Value, NameOf(FinanceCompanyAddressHouseNumber), True)
            End Set
        End Property

        Public Property FinanceCompanyAddressStreetName() As String
            Get
                Return m_FinanceCompanyAddressStreetName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyAddressStreetName, Value, NameOf(FinanceCompanyAddressStreetName), True)
            End Set
        End Property

        Public Property FinanceCompanyAddressAptNumber() As String
            Get
                Return m_FinanceCompanyAddressAptNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyAddressAptNumber, Value, NameOf(FinanceCompanyAddressAptNumber), True)
            End Set
        End Property

        Public Property FinanceCompanyAddressCity() As String
            Get
                Return m_FinanceCompanyAddressCity
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyAddressCity, Value, NameOf(FinanceCompanyAddressCity), True)
            End Set
        End Property

        Public Property FinanceCompanyAddressState() As String
            Get
                Return m_FinanceCompanyAddressState
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyAddressState, Value, NameOf(FinanceCompanyAddressState), True)
            End Set
        End Property

        Public Property FinanceCompanyAddressZipCode() As String
            Get
                Return m_FinanceCompanyAddressZipCode
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyAddressZipCode, Value, NameOf(FinanceCompanyAddressZipCode), True)
            End Set
        End Property

        ''' <summary>
        ''' The ZIP+4 extension is kept apart from the base ZIP code. The two values are never
        ''' joined or checked against each other here.
        ''' </summary>
        Public Property FinanceCompanyAddressZipCode4() As String
            Get
                Return m_FinanceCompanyAddressZipCode4
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyAddressZipCode4, Value, NameOf(FinanceCompanyAddressZipCode4), True)
            End Set
        End Property

        Public Property FinanceCompanyLoanNumber() As String
            Get
                Return m_FinanceCompanyLoanNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyLoanNumber, Value, NameOf(FinanceCompanyLoanNumber), True)
            End Set
        End Property

        Public Property FinanceCompanyPremiumAmountDue() As String
            Get
                Return m_FinanceCompanyPremiumAmountDue
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FinanceCompanyPremiumAmountDue, Value, NameOf(FinanceCompanyPremiumAmountDue), True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. Any field that is Nothing, empty or whitespace
        ''' only is set to Nothing, so EmitDefaultValue:=False drops it from the output. For
        ''' example, City = "  " and State = "OH" serializes with only State present. This step
        ''' changes the live object, which stays in that state until OnSerializedMethod runs.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' String.IsNullOrWhiteSpace also accepts Nothing, so a field that is already Nothing
            ' needs no separate check.
            If String.IsNullOrWhiteSpace(m_FinanceCompanyName) Then m_FinanceCompanyName = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyType) Then m_FinanceCompanyType = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyAddressHouseNumber) Then m_FinanceCompanyAddressHouseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyAddressStreetName) Then m_FinanceCompanyAddressStreetName = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyAddressAptNumber) Then m_FinanceCompanyAddressAptNumber = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyAddressCity) Then m_FinanceCompanyAddressCity = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyAddressState) Then m_FinanceCompanyAddressState = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyAddressZipCode) Then m_FinanceCompanyAddressZipCode = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyAddressZipCode4) Then m_FinanceCompanyAddressZipCode4 = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyLoanNumber) Then m_FinanceCompanyLoanNumber = Nothing
            If String.IsNullOrWhiteSpace(m_FinanceCompanyPremiumAmountDue) Then m_FinanceCompanyPremiumAmountDue = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and sets every Nothing field back to String.Empty, so the getters
        ''' keep returning non-null strings. A whitespace-only value such as "  " is not restored.
        ''' After serialization it reads as "", not as the original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_FinanceCompanyName Is Nothing Then m_FinanceCompanyName = String.Empty
            If m_FinanceCompanyType Is Nothing Then m_FinanceCompanyType = String.Empty
            If m_FinanceCompanyAddressHouseNumber Is Nothing Then m_FinanceCompanyAddressHouseNumber = String.Empty
            If m_FinanceCompanyAddressStreetName Is Nothing Then m_FinanceCompanyAddressStreetName = String.Empty
            If m_FinanceCompanyAddressAptNumber Is Nothing Then m_FinanceCompanyAddressAptNumber = String.Empty
            If m_FinanceCompanyAddressCity Is Nothing Then m_FinanceCompanyAddressCity = String.Empty
            If m_FinanceCompanyAddressState Is Nothing Then m_FinanceCompanyAddressState = String.Empty
            If m_FinanceCompanyAddressZipCode Is Nothing Then m_FinanceCompanyAddressZipCode = String.Empty
            If m_FinanceCompanyAddressZipCode4 Is Nothing Then m_FinanceCompanyAddressZipCode4 = String.Empty
            If m_FinanceCompanyLoanNumber Is Nothing Then m_FinanceCompanyLoanNumber = String.Empty
            If m_FinanceCompanyPremiumAmountDue Is Nothing Then m_FinanceCompanyPremiumAmountDue = String.Empty
        End Sub

        ''' <summary>
        ''' The data contract serializer does not run field initializers when it builds the object,
        ''' so any member missing from the payload would otherwise stay Nothing. This restores
        ''' String.Empty for those fields, matching the defaults of an object created with New.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_FinanceCompanyName Is Nothing Then m_FinanceCompanyName = String.Empty
            If m_FinanceCompanyType Is Nothing Then m_FinanceCompanyType = String.Empty
            If m_FinanceCompanyAddressHouseNumber Is Nothing Then m_FinanceCompanyAddressHouseNumber = String.Empty
            If m_FinanceCompanyAddressStreetName Is Nothing Then m_FinanceCompanyAddressStreetName = String.Empty
            If m_FinanceCompanyAddressAptNumber Is Nothing Then m_FinanceCompanyAddressAptNumber = String.Empty
            If m_FinanceCompanyAddressCity Is Nothing Then m_FinanceCompanyAddressCity = String.Empty
            If m_FinanceCompanyAddressState Is Nothing Then m_FinanceCompanyAddressState = String.Empty
            If m_FinanceCompanyAddressZipCode Is Nothing Then m_FinanceCompanyAddressZipCode = String.Empty
            If m_FinanceCompanyAddressZipCode4 Is Nothing Then m_FinanceCompanyAddressZipCode4 = String.Empty
            If m_FinanceCompanyLoanNumber Is Nothing Then m_FinanceCompanyLoanNumber = String.Empty
            ' A new serialized field needs its own line in each of the three callbacks. Without
            ' them, blank values would be written out as empty members, and missing ones would
            ' come back as Nothing.
            If m_FinanceCompanyPremiumAmountDue Is Nothing Then m_FinanceCompanyPremiumAmountDue = String.Empty
        End Sub

    End Class
End Namespace
