' Defines the data contracts that carry third-party screening results. ThirdPartyScreenData holds
' an authorization flag, two dates, a policy image and collections of subject, risk-address,
' former-address, garaging, vehicle and mortgage records, and SubjectInformation, RiskAddress and
' FormerAddress are the element types declared alongside it. Every member is written under a fixed
' wire name with EmitDefaultValue off, so Nothing, False and zero values are left out of the
' message. The three element classes share one callback pattern: before writing, empty or
' whitespace-only strings become Nothing so they are omitted, and after writing and after reading,
' any Nothing string becomes String.Empty. Once an element instance has gone through a serialize
' or deserialize pass, its string properties return empty strings rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Image

Namespace ThirdPartyService.FillPolicyImageData
    ''' <summary>
    ''' Registers these element types with the data contract serializer, which consults the list
    ''' when an instance's runtime type differs from the declared type of the member holding it,
    ''' such as a subclass stored in one of the collections.
    ''' </summary>
    <KnownType(GetType(SubjectInformation))>
    <KnownType(GetType(RiskAddress))>
    <KnownType(GetType(FormerAddress))>
    <KnownType(GetType(PolicyholderAddress))>
    <KnownType(GetType(RiskVehicle))>
    <KnownType(GetType(MortgageInformation))>
    <Serializable(), DataContract()> _
    Public Class ThirdPartyScreenData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Starts as True only for an instance built with New. The data contract serializer creates
        ''' instances without running constructors or field initializers, so when a message omits
        ''' this member, which happens whenever it was False because EmitDefaultValue is off, the
        ''' read instance holds False, matching what was sent.
        ''' </summary>
        <DataMember(Name:="AuthorizedToOrder", EmitDefaultValue:=False)> Private m_AuthorizedToOrder As Boolean = True
        ''' <summary>
        ''' Both dates are InsDateTime values. With EmitDefaultValue off, each is left out of the
        ''' message while it holds its default value, and it stays at that default on the reading
        ''' side when absent.
        ''' </summary>
        <DataMember(Name:="LastCreditDate", EmitDefaultValue:=False)> Private m_LastCreditDate As InsDateTime
        <DataMember(Name:="LastClueDate", EmitDefaultValue:=False)> Private m_LastClueDate As InsDateTime
        ''' <summary>
        ''' SubjectInformation and LexisIdSubjectInformation are separate lists of the same element
        ''' type under different wire names. A list left as Nothing is omitted and arrives as
        ''' Nothing, not as an empty list, so readers must check for Nothing before iterating; an
        ''' empty list, by contrast, is written.
        ''' </summary>
        <DataMember(Name:="SubjectInformation", EmitDefaultValue:=False)> Private m_SubjectInformation As InsCollection(Of SubjectInformation)
        <DataMember(Name:="LexisIdSubjectInformation", EmitDefaultValue:=False)> Private m_LexisIdSubjectInformation As InsCollection(Of SubjectInformation)
        ''' <summary>
        ''' The Name values, not the field or property names, fix the contract. Renaming a field or
        ''' property is invisible to clients, while changing a Name breaks them. Members with no
        ''' explicit Order are written in alphabetical order of these names, not in declaration
        ''' order.
        ''' </summary>
        <DataMember(Name:="RiskAddress", EmitDefaultValue:=False)> Private m_RiskAddress As InsCollection(Of RiskAddress)
        <DataMember(Name:="FormerAddress", EmitDefaultValue:=False)> Private m_FormerAddress As InsCollection(Of FormerAddress)
        <DataMember(Name:="PolicyholderAddress", EmitDefaultValue:=False)> Private m_PolicyholderAddress As PolicyholderAddress
        ''' <summary>
        ''' GaragingAddress reuses the PolicyholderAddress type as a list, while the
        ''' PolicyholderAddress member above is a single object; the two are independent and nothing
        ''' here keeps them consistent.
        ''' </summary>
        <DataMember(Name:="GaragingAddress", EmitDefaultValue:=False)> Private m_GaragingAddress As InsCollection(Of PolicyholderAddress)
        <DataMember(Name:="RiskVehicle", EmitDefaultValue:=False)> Private m_RiskVehicle As InsCollection(Of RiskVehicle)
        ''' <summary>
        ''' The wire name is MortgageInfo, which is shorter than the element type name; clients must
        ''' match the wire name.
        ''' </summary>
        <DataMember(Name:="MortgageInfo", EmitDefaultValue:=False)> Private m_MortgageInfo As InsCollection(Of MortgageInformation)
        ''' <summary>
        ''' The policy image is carried whole as a nested member, so whatever serialization rules
        ''' its own type has apply to everything beneath it; when Nothing it is omitted.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Policy.Image

        ''' <summary>
        ''' Every property in this class is a plain pass-through to its backing field with no
        ''' validation or copying. A caller that assigns a collection or object shares that same
        ''' instance with the container, so later changes on either side are seen by both.
        ''' </summary>
        Public Property AuthorizedToOrder As Boolean
            Get
                Return m_AuthorizedToOrder
            End Get
            Set(value As Boolean)
                m_AuthorizedToOrder = value
            End Set
        End Property

        Public Property LastCreditDate As InsDateTime
            Get
                Return m_LastCreditDate
            End Get
            Set(value As InsDateTime)
                m_LastCreditDate = value
            End Set
        End Property

        Public Property LastClueDate As InsDateTime
            Get
                Return m_LastClueDate
            End Get
            Set(value As InsDateTime)
                m_LastClueDate = value
            End Set
        End Property

        ''' <summary>
        ''' The getter can return Nothing on an instance that was built with New and never assigned,
        ''' or that was read from a message lacking this member.
        ''' </summary>
        Public Property SubjectInformation As InsCollection(Of SubjectInformation)
            Get
                Return m_SubjectInformation
            End Get
            Set(value As InsCollection(Of SubjectInformation))
                m_SubjectInformation = value
            End Set
        End Property

        Public Property LexisIdSubjectInformation As InsCollection(Of SubjectInformation)
            Get
                Return m_LexisIdSubjectInformation
            End Get
            Set(value As InsCollection(Of SubjectInformation))
                m_LexisIdSubjectInformation = value
            End Set
        End Property

        Public Property RiskAddress As InsCollection(Of RiskAddress)
            Get
                Return m_RiskAddress
            End Get
            Set(value As InsCollection(Of RiskAddress))
                m_RiskAddress = value
            End Set
        End Property

        Public Property FormerAddress As InsCollection(Of FormerAddress)
            Get
                Return m_FormerAddress
            End Get
            Set(value As InsCollection(Of FormerAddress))
                m_FormerAddress = value
            End Set
        End Property

        Public Property GaragingAddress As InsCollection(Of PolicyholderAddress)
            Get
                Return m_GaragingAddress
            End Get
            Set(value As InsCollection(Of PolicyholderAddress))
                m_GaragingAddress = value
            End Set
        End Property

        ''' <summary>
        ''' This is the only address member held as a single object rather than a collection; a
        ''' Nothing value is omitted and reads back as Nothing.
        ''' </summary>
        Public Property PolicyholderAddress As PolicyholderAddress
            Get
                Return m_PolicyholderAddress
            End Get
            Set(value As PolicyholderAddress)
                m_PolicyholderAddress = value
            End Set
        End Property

        Public Property RiskVehicle As InsCollection(Of RiskVehicle)
            Get
                Return m_RiskVehicle
            End Get
            Set(value As InsCollection(Of RiskVehicle))
                m_RiskVehicle = value
            End Set
        End Property

        Public Property MortgageInfo As InsCollection(Of MortgageInformation)
            Get
                Return m_MortgageInfo
            End Get
            Set(value As InsCollection(Of MortgageInformation))
                m_MortgageInfo = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the same Policy.Image reference that was set or deserialized; changes made
        ''' through it affect every holder of that reference.
        ''' </summary>
        Public Property PolicyImage As Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

#Region " Serialization "
        ''' <summary>
        ''' The container's three callbacks have empty bodies, so none of its own members are
        ''' normalized. The nested SubjectInformation, RiskAddress and FormerAddress instances
        ''' rewrite their own strings when the serializer reaches each of them.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' place code to handle before serializing
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' place code to handle after serializing
        End Sub

        ''' <summary>
        ''' After reading, members the message did not carry remain Nothing here; the container
        ''' supplies no default collections or objects.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' place code to handle after deserializing
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Holds name, identification and status fields for one subject entry. Every string member is
    ''' normalized by the callbacks below, while the Boolean and Integer members rely only on
    ''' EmitDefaultValue: False and 0 are omitted and read back as False and 0.
    ''' </summary>
    <Serializable(), DataContract()> _
    Public Class SubjectInformation
        Inherits InsObject

        ''' <summary>
        ''' Key and Number are opaque strings to this class; nothing here checks their format or
        ''' uniqueness within a list.
        ''' </summary>
        <DataMember(Name:="Key", EmitDefaultValue:=False)> Private m_Key As String
        <DataMember(Name:="Number", EmitDefaultValue:=False)> Private m_Number As String
        <DataMember(Name:="FirstName", EmitDefaultValue:=False)> Private m_FirstName As String
        <DataMember(Name:="MiddleName", EmitDefaultValue:=False)> Private m_MiddleName As String
        <DataMember(Name:="LastName", EmitDefaultValue:=False)> Private m_LastName As String
        <DataMember(Name:="SuffixName", EmitDefaultValue:=False)> Private m_SuffixName As String
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Private m_DisplayName As String
        ''' <summary>
        ''' The wire name LastMvrOrdered differs in letter case from the field m_LastMVROrdered;
        ''' clients match the wire name, so changing its casing changes the contract.
        ''' </summary>
        <DataMember(Name:="LastMvrOrdered", EmitDefaultValue:=False)> Private m_LastMVROrdered As String
        <DataMember(Name:="DLN", EmitDefaultValue:=False)> Private m_DLN As String
        ''' <summary>
        ''' DOB is stored as a string, so no date parsing or range check happens here; a blank value
        ''' is handled like any other blank string by the callbacks.
        ''' </summary>
        <DataMember(Name:="DOB", EmitDefaultValue:=False)> Private m_DOB As String
        <DataMember(Name:="Sex", EmitDefaultValue:=False)> Private m_Sex As String
        <DataMember(Name:="SSN", EmitDefaultValue:=False)> Private m_SSN As String
        <DataMember(Name:="MaritalStatus", EmitDefaultValue:=False)> Private m_MaritalStatus As String
        <DataMember(Name:="DLState", EmitDefaultValue:=False)> Private m_DLState As String
        ''' <summary>
        ''' Selected and LexisIdExists are written only when True, and an absent member reads back
        ''' as False.
        ''' </summary>
        <DataMember(Name:="Selected", EmitDefaultValue:=False)> Private m_Selected As Boolean
        <DataMember(Name:="LexisIdExists", EmitDefaultValue:=False)> Private m_LexisIdExists As Boolean
        <DataMember(Name:="NameAddressSourceDescription", EmitDefaultValue:=False)> Private m_NameAddressSourceDescription As String
        ''' <summary>
        ''' NameAddressSourceId and RelationshipTypeId are written only when non-zero, so an
        ''' explicit 0 and a missing member look the same to a reader; both come back as 0.
        ''' </summary>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Private m_NameAddressSourceId As Integer
        <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)> Private m_RelationshipTypeId As Integer

        ''' <summary>
        ''' The string fields have no initializers, so on an instance built with New the getters
        ''' return Nothing until a value is assigned or the instance passes through serialization or
        ''' deserialization.
        ''' </summary>
        Public Property Key As String
            Get
                Return m_Key
            End Get
            Set(value As String)
                m_Key = value
            End Set
        End Property

        Public Property Number As String
            Get
                Return m_Number
            End Get
            Set(value As String)
                m_Number = value
            End Set
        End Property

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

        Public Property SuffixName As String
            Get
                Return m_SuffixName
            End Get
            Set(value As String)
                m_SuffixName = value
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                m_DisplayName = value
            End Set
        End Property

        Public Property DOB As String
            Get
                Return m_DOB
            End Get
            Set(value As String)
                m_DOB = value
            End Set
        End Property

        Public Property Sex As String
            Get
                Return m_Sex
            End Get
            Set(value As String)
                m_Sex = value
            End Set
        End Property

        Public Property SSN As String
            Get
                Return m_SSN
            End Get
            Set(value As String)
                m_SSN = value
            End Set
        End Property

        Public Property MaritalStatus As String
            Get
                Return m_MaritalStatus
            End Get
            Set(value As String)
                m_MaritalStatus = value
            End Set
        End Property

        Public Property LastMvrOrdered As String
            Get
                Return m_LastMVROrdered
            End Get
            Set(value As String)
                m_LastMVROrdered = value
            End Set
        End Property

        Public Property DLState As String
            Get
                Return m_DLState
            End Get
            Set(value As String)
                m_DLState = value
            End Set
        End Property

        Public Property DLN As String
            Get
                Return m_DLN
            End Get
            Set(value As String)
                m_DLN = value
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return m_Selected
            End Get
            Set(value As Boolean)
                m_Selected = value
            End Set
        End Property

        Public Property LexisIdExists As Boolean
            Get
                Return m_LexisIdExists
            End Get
            Set(value As Boolean)
                m_LexisIdExists = value
            End Set
        End Property

        Public Property NameAddressSourceDescription As String
            Get
                Return m_NameAddressSourceDescription
            End Get
            Set(value As String)
                m_NameAddressSourceDescription = value
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property

        Public Property RelationshipTypeId As Integer
            Get
                Return m_RelationshipTypeId
            End Get
            Set(value As Integer)
                m_RelationshipTypeId = value
            End Set
        End Property

#Region " Serialization "
        ''' <summary>
        ''' Runs just before the serializer writes this object. Turning empty and whitespace-only
        ''' strings into Nothing lets EmitDefaultValue omit them, so a blank member never reaches
        ''' the wire. Example: FirstName set to three spaces becomes Nothing here, is not written,
        ''' and the reader sees it as absent.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' place code to handle before serializing
            If String.IsNullOrWhiteSpace(m_Key) Then
                ' The same test and assignment is repeated for each of the fifteen string members.
                ' A new string field needs its own entry here and in both callbacks below, or its
                ' blank value will be written and a missing value will stay Nothing after reading.
                m_Key = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Number) Then
                m_Number = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FirstName) Then
                m_FirstName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MiddleName) Then
                m_MiddleName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastName) Then
                m_LastName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SuffixName) Then
                m_SuffixName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DisplayName) Then
                m_DisplayName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastMVROrdered) Then
                m_LastMVROrdered = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DLN) Then
                m_DLN = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DOB) Then
                m_DOB = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Sex) Then
                m_Sex = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SSN) Then
                m_SSN = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MaritalStatus) Then
                m_MaritalStatus = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DLState) Then
                m_DLState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NameAddressSourceDescription) Then
                ' The instance is changed in place: between this callback and OnSerializedMethod,
                ' other code reading the same object sees Nothing where a blank string used to be.
                m_NameAddressSourceDescription = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after the object is written and turns every Nothing string into String.Empty.
        ''' Whitespace is not restored: the three-space FirstName from the example above is an empty
        ''' string afterward, so serializing an object alters its own content, and a member that was
        ''' Nothing before writing also ends up empty.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' place code to handle after serializing
            If m_Key Is Nothing Then
                m_Key = String.Empty
            End If
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
            If m_FirstName Is Nothing Then
                m_FirstName = String.Empty
            End If
            If m_MiddleName Is Nothing Then
                m_MiddleName = String.Empty
            End If
            If m_LastName Is Nothing Then
                m_LastName = String.Empty
            End If
            If m_SuffixName Is Nothing Then
                m_SuffixName = String.Empty
            End If
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_LastMVROrdered Is Nothing Then
                m_LastMVROrdered = String.Empty
            End If
            If m_DLN Is Nothing Then
                m_DLN = String.Empty
            End If
            If m_DOB Is Nothing Then
                m_DOB = String.Empty
            End If
            If m_Sex Is Nothing Then
                m_Sex = String.Empty
            End If
            If m_SSN Is Nothing Then
                m_SSN = String.Empty
            End If
            If m_MaritalStatus Is Nothing Then
                m_MaritalStatus = String.Empty
            End If
            If m_DLState Is Nothing Then
                m_DLState = String.Empty
            End If
            If m_NameAddressSourceDescription Is Nothing Then
                m_NameAddressSourceDescription = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after the object is read. Any string member the sender omitted, whether it was
        ''' blank or Nothing on the sending side, stays Nothing after the serializer fills the
        ''' fields and becomes String.Empty here, so readers can call string methods on these
        ''' properties without checking for Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' place code to handle after deserializing
            If m_Key Is Nothing Then
                ' This list must match OnSerializedMethod; a string member handled in one callback
                ' and not the other behaves differently after a write than after a read.
                m_Key = String.Empty
            End If
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
            If m_FirstName Is Nothing Then
                m_FirstName = String.Empty
            End If
            If m_MiddleName Is Nothing Then
                m_MiddleName = String.Empty
            End If
            If m_LastName Is Nothing Then
                m_LastName = String.Empty
            End If
            If m_SuffixName Is Nothing Then
                m_SuffixName = String.Empty
            End If
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_LastMVROrdered Is Nothing Then
                m_LastMVROrdered = String.Empty
            End If
            If m_DLN Is Nothing Then
                m_DLN = String.Empty
            End If
            If m_DOB Is Nothing Then
                m_DOB = String.Empty
            End If
            If m_Sex Is Nothing Then
                m_Sex = String.Empty
            End If
            If m_SSN Is Nothing Then
                m_SSN = String.Empty
            End If
            If m_MaritalStatus Is Nothing Then
                m_MaritalStatus = String.Empty
            End If
            If m_DLState Is Nothing Then
                m_DLState = String.Empty
            End If
            If m_NameAddressSourceDescription Is Nothing Then
                m_NameAddressSourceDescription = String.Empty
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Holds one risk address with its parts, a key, a risk number, a selection flag, a status code
    ''' and a source identifier. Its twelve string members follow the same blank-to-Nothing and
    ''' Nothing-to-empty rules as SubjectInformation, while Selected, StatusCode and
    ''' NameAddressSourceId are omitted when False or 0.
    ''' </summary>
    <Serializable(), DataContract()> _
    Public Class RiskAddress
        Inherits InsObject

        <DataMember(Name:="Type", EmitDefaultValue:=False)> Private m_Type As String
        <DataMember(Name:="Number", EmitDefaultValue:=False)> Private m_Number As String
        <DataMember(Name:="HouseNumber", EmitDefaultValue:=False)> Private m_HouseNumber As String
        <DataMember(Name:="StreetName", EmitDefaultValue:=False)> Private m_StreetName As String
        <DataMember(Name:="ApartmentNumber", EmitDefaultValue:=False)> Private m_ApartmentNumber As String
        <DataMember(Name:="City", EmitDefaultValue:=False)> Private m_City As String
        <DataMember(Name:="State", EmitDefaultValue:=False)> Private m_State As String
        ''' <summary>
        ''' Zip and ZipPlus4 are separate strings; nothing here joins, pads or checks them, so a
        ''' blank ZipPlus4 is simply omitted while Zip is still written.
        ''' </summary>
        <DataMember(Name:="Zip", EmitDefaultValue:=False)> Private m_Zip As String
        <DataMember(Name:="ZipPlus4", EmitDefaultValue:=False)> Private m_ZipPlus4 As String
        <DataMember(Name:="County", EmitDefaultValue:=False)> Private m_County As String
        <DataMember(Name:="Key", EmitDefaultValue:=False)> Private m_Key As String
        <DataMember(Name:="RiskNum", EmitDefaultValue:=False)> Private m_RiskNum As String
        <DataMember(Name:="Selected", EmitDefaultValue:=False)> Private m_Selected As Boolean
        ''' <summary>
        ''' StatusCode is an Integer with EmitDefaultValue off, so a status of 0 is never written,
        ''' and a reader sees 0 both for an explicit 0 and for an absent member.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Private m_StatusCode As Integer
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Private m_NameAddressSourceId As Integer


        Public Property Type As String
            Get
                Return Me.m_Type
            End Get
            Set(value As String)
                m_Type = value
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

        Public Property StreetName As String
            Get
                Return m_StreetName
            End Get
            Set(value As String)
                m_StreetName = value
            End Set
        End Property

        Public Property ApartmentNumber As String
            Get
                Return m_ApartmentNumber
            End Get
            Set(value As String)
                m_ApartmentNumber = value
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

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(value As String)
                m_State = value
            End Set
        End Property

        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(value As String)
                m_Zip = value
            End Set
        End Property

        Public Property ZipPlus4 As String
            Get
                Return m_ZipPlus4
            End Get
            Set(value As String)
                m_ZipPlus4 = value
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

        Public Property Key As String
            Get
                Return m_Key
            End Get
            Set(value As String)
                m_Key = value
            End Set
        End Property

        Public Property RiskNum As String
            Get
                Return m_RiskNum
            End Get
            Set(value As String)
                m_RiskNum = value
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return m_Selected
            End Get
            Set(value As Boolean)
                m_Selected = value
            End Set
        End Property
        Public Property StatusCode As Integer
            Get
                Return m_StatusCode
            End Get
            Set(value As Integer)
                m_StatusCode = value
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property

#Region " Serialization "
        ''' <summary>
        ''' Normalizes all twelve string members before writing, as SubjectInformation does. The
        ''' Boolean and Integer members are left alone because EmitDefaultValue already omits False
        ''' and 0.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' place code to handle before serializing
            If String.IsNullOrWhiteSpace(m_Type) Then
                ' Example: a Type of "" becomes Nothing here and is left out of the message; after
                ' OnSerializedMethod runs it is "" again.
                m_Type = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Number) Then
                m_Number = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_HouseNumber) Then
                m_HouseNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StreetName) Then
                m_StreetName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ApartmentNumber) Then
                m_ApartmentNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ZipPlus4) Then
                m_ZipPlus4 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_County) Then
                m_County = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Key) Then
                m_Key = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_RiskNum) Then
                m_RiskNum = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty in every string member left Nothing, including any that were
        ''' Nothing before serialization began, so the address is usable again after it has been
        ''' written.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' place code to handle after serializing
            If m_Type Is Nothing Then
                m_Type = String.Empty
            End If
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
            If m_HouseNumber Is Nothing Then
                m_HouseNumber = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_ApartmentNumber Is Nothing Then
                m_ApartmentNumber = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_ZipPlus4 Is Nothing Then
                m_ZipPlus4 = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_Key Is Nothing Then
                m_Key = String.Empty
            End If
            If m_RiskNum Is Nothing Then
                m_RiskNum = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Absent address parts become String.Empty after reading. An address that arrives with
        ''' only City and State set therefore reads back with empty HouseNumber, StreetName, Zip and
        ''' the rest, not Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' place code to handle after deserializing
            If m_Type Is Nothing Then
                m_Type = String.Empty
            End If
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
            If m_HouseNumber Is Nothing Then
                m_HouseNumber = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_ApartmentNumber Is Nothing Then
                m_ApartmentNumber = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_ZipPlus4 Is Nothing Then
                m_ZipPlus4 = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_Key Is Nothing Then
                m_Key = String.Empty
            End If
            If m_RiskNum Is Nothing Then
                m_RiskNum = String.Empty
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Holds one prior address. All twelve of its data members are strings, so every member is
    ''' covered by the three callbacks and none depends on EmitDefaultValue alone.
    ''' </summary>
    <Serializable(), DataContract()> _
    Public Class FormerAddress
        Inherits InsObject

        <DataMember(Name:="Number", EmitDefaultValue:=False)> Private m_Number As String
        <DataMember(Name:="HouseNumber", EmitDefaultValue:=False)> Private m_HouseNumber As String
        <DataMember(Name:="StreetName", EmitDefaultValue:=False)> Private m_StreetName As String
        <DataMember(Name:="ApartmentNumber", EmitDefaultValue:=False)> Private m_ApartmentNumber As String
        <DataMember(Name:="City", EmitDefaultValue:=False)> Private m_City As String
        <DataMember(Name:="State", EmitDefaultValue:=False)> Private m_State As String
        <DataMember(Name:="Zip", EmitDefaultValue:=False)> Private m_Zip As String
        <DataMember(Name:="ZipPlus4", EmitDefaultValue:=False)> Private m_ZipPlus4 As String
        <DataMember(Name:="County", EmitDefaultValue:=False)> Private m_County As String
        <DataMember(Name:="Key", EmitDefaultValue:=False)> Private m_Key As String
        <DataMember(Name:="FormerNum", EmitDefaultValue:=False)> Private m_FormerNum As String
        ''' <summary>
        ''' YearsAtPriorAddress is a string, not a number, so a value such as "0" is non-blank and
        ''' is written, unlike an Integer zero, which would be omitted.
        ''' </summary>
        <DataMember(Name:="YearsAtPriorAddress", EmitDefaultValue:=False)> Private m_YearsAtPriorAddress As String

        Public Property Number As String
            Get
                Return m_Number
            End Get
            Set(value As String)
                m_Number = value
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

        Public Property StreetName As String
            Get
                Return m_StreetName
            End Get
            Set(value As String)
                m_StreetName = value
            End Set
        End Property

        Public Property ApartmentNumber As String
            Get
                Return m_ApartmentNumber
            End Get
            Set(value As String)
                m_ApartmentNumber = value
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

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(value As String)
                m_State = value
            End Set
        End Property

        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(value As String)
                m_Zip = value
            End Set
        End Property

        Public Property ZipPlus4 As String
            Get
                Return m_ZipPlus4
            End Get
            Set(value As String)
                m_ZipPlus4 = value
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

        Public Property Key As String
            Get
                Return m_Key
            End Get
            Set(value As String)
                m_Key = value
            End Set
        End Property

        Public Property FormerNum As String
            Get
                Return m_FormerNum
            End Get
            Set(value As String)
                m_FormerNum = value
            End Set
        End Property

        Public Property YearsAtPriorAddress As String
            Get
                Return m_YearsAtPriorAddress
            End Get
            Set(value As String)
                m_YearsAtPriorAddress = value
            End Set
        End Property

#Region " Serialization "
        ''' <summary>
        ''' Same pre-write rule as the other element types: empty or whitespace-only strings become
        ''' Nothing so they are omitted from the message.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' place code to handle before serializing
            If String.IsNullOrWhiteSpace(m_Number) Then
                m_Number = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_HouseNumber) Then
                m_HouseNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StreetName) Then
                m_StreetName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ApartmentNumber) Then
                m_ApartmentNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ZipPlus4) Then
                m_ZipPlus4 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_County) Then
                m_County = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Key) Then
                m_Key = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FormerNum) Then
                m_FormerNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_YearsAtPriorAddress) Then
                m_YearsAtPriorAddress = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts String.Empty back into every member that the previous callback set to Nothing or
        ''' that the caller left as Nothing.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' place code to handle after serializing
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
            If m_HouseNumber Is Nothing Then
                m_HouseNumber = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_ApartmentNumber Is Nothing Then
                m_ApartmentNumber = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_ZipPlus4 Is Nothing Then
                m_ZipPlus4 = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_Key Is Nothing Then
                m_Key = String.Empty
            End If
            If m_FormerNum Is Nothing Then
                m_FormerNum = String.Empty
            End If
            If m_YearsAtPriorAddress Is Nothing Then
                m_YearsAtPriorAddress = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Fills members the message did not carry with String.Empty, so an entry read with only
        ''' FormerNum and YearsAtPriorAddress present has empty strings for every address part.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' place code to handle after deserializing
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
            If m_HouseNumber Is Nothing Then
                m_HouseNumber = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_ApartmentNumber Is Nothing Then
                m_ApartmentNumber = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_ZipPlus4 Is Nothing Then
                m_ZipPlus4 = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_Key Is Nothing Then
                m_Key = String.Empty
            End If
            If m_FormerNum Is Nothing Then
                m_FormerNum = String.Empty
            End If
            If m_YearsAtPriorAddress Is Nothing Then
                ' This is the last of the twelve members; keep this list, OnSerializedMethod and
                ' OnSerializingMethod in step when adding a string field.
                m_YearsAtPriorAddress = String.Empty
            End If
        End Sub
#End Region

    End Class

End Namespace
