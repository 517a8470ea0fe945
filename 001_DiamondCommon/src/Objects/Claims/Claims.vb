' Defines serializable data-contract types for claim records: a recent claim number entry with a
' composed display label, two listed-person shapes, a claim property with a spreadsheet collection
' and a child registry for its address, and a claim sub-coverage row. Each property setter passes
' the new value and the property's name to the inherited SetFieldValue instead of writing the
' field directly. Every class applies the same three-step serialization rule to its text fields.
' Whitespace-only strings become Nothing just before writing, so EmitDefaultValue:=False drops
' them. They become empty strings again right after writing, and any string still Nothing after
' reading is also filled with an empty string. ClaimSubCoverage applies the same round trip to its
' two InsDateTime fields, so after any write or read these fields hold an empty value rather than
' Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums


Namespace Objects.Claims

    ''' -----------------------------------------------------------------------------
    ''' Project	 : Diamond.Common.Objects
    ''' Class	 : Objects.Claims.RecentClaimNumber
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Represents the RecentClaimNumber object.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <Serializable()>
    <DataContract(Name:="RecentClaimNumber", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RecentClaimNumber
        Inherits InsObject

#Region " Private Fields "

        ''' <summary>
        ''' Carries only a DataMember attribute and no DataField name, unlike the claim number and
        ''' claimant name below. With EmitDefaultValue:=False a value of 0 is left out of the
        ''' serialized form and reads back as 0.
        ''' </summary>
        <DataMember(Name:="Num", EmitDefaultValue:=False)>
        Protected m_Num As Integer

        ''' <summary>
        ''' Holds the claim number text that the display label is built from. The serialization
        ''' callbacks below keep it an empty string rather than Nothing once a write or read has
        ''' run.
        ''' </summary>
        <DataField("quicklookup_number")>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String

        <DataField("display_name")>
        <DataMember(Name:="ClaimantName", EmitDefaultValue:=False)>
        Protected m_ClaimantName As String

        ''' <summary>
        ''' Receives whatever is assigned to ClaimNumberDisplayName, and it is this field that the
        ''' serializer writes under that name. The property getter does not read it; it composes its
        ''' result from the claim number and claimant name.
        ''' </summary>
        <DataMember(Name:="ClaimNumberDisplayName", EmitDefaultValue:=False)>
        Protected m_DisplayName As String

#End Region

#Region " Object Initialization "

        ''' <summary>
        ''' Only calls the InsObject constructor, so every string field starts as Nothing until it
        ''' is set or a serialization callback runs.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property Num() As Integer
            Get
                Return Me.m_Num
            End Get
            Set(ByVal value As Integer)
                ' Assignment goes through the inherited SetFieldValue with the property name
                ' rather than writing m_Num directly. Every setter in this file follows that
                ' pattern, so new properties should do the same.
                Me.SetFieldValue(Me.m_Num, value, "Num")
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return Me.m_ClaimNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_ClaimNumber, value, "ClaimNumber")
            End Set
        End Property

        ''' <summary>
        ''' This value alone decides whether ClaimNumberDisplayName includes the separator.
        ''' </summary>
        Public Property ClaimantName() As String
            Get
                Return Me.m_ClaimantName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_ClaimantName, value, "ClaimantName")
            End Set
        End Property

        Public Property ClaimNumberDisplayName() As String
            Get
                ' The separator is added only when the claimant name has at least one character.
                ' Claim number "12345" with claimant "ABC" gives "12345 | ABC", and with an empty
                ' or Nothing claimant it gives "12345". A claimant of a single space still counts
                ' and gives "12345 |  ". If the claim number is Nothing, VB concatenation treats
                ' it as empty, giving " | ABC".
                If Me.m_ClaimantName IsNot Nothing AndAlso Me.m_ClaimantName.Length > 0 Then
                    Return Me.m_ClaimNumber & " | " & Me.m_ClaimantName
                Else
                    ' Returns the claim number unchanged, which can be Nothing if it was never set
                    ' and no serialization callback has run yet.
                    Return Me.m_ClaimNumber
                End If
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_DisplayName, value, "ClaimNumberDisplayName")
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Runs just before the serializer writes the object. A blank or whitespace claim number
        ''' becomes Nothing, so EmitDefaultValue:=False leaves out the ClaimNumber element entirely;
        ''' a value of "   " is not written at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then Me.m_ClaimNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores the claim number after writing so in-memory callers don't get Nothing. A
            ' whitespace-only value such as "  " comes back as an empty string, not as its
            ' original spaces.
            If Me.m_ClaimNumber Is Nothing Then Me.m_ClaimNumber = String.Empty
        End Sub

        ''' <summary>
        ''' A claim number absent from the input leaves the field Nothing after reading. This turns
        ''' it into an empty string, matching the state OnSerializedMethod leaves behind.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Still keeping this equals nothing check here because when an object registers with Diamond via XML, deserialized is never called
            'but it uses the temporary serialization classes created in memory, therefore, you lose all your serialized data.

            If Me.m_ClaimNumber Is Nothing Then Me.m_ClaimNumber = String.Empty
        End Sub

#End Region

    End Class


#Region " ClaimListedPerson "

    ''' -----------------------------------------------------------------------------
    ''' Project	 : Diamond.Common.Objects
    ''' Class	 : ListedPersonData
    ''' 
    ''' -----------------------------------------------------------------------------
    <Serializable()>
    <DataContract(Name:="ClaimListedPersonData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ListedPersonData

        Inherits Entity

#Region " Private Fields "

        ''' <summary>
        ''' Inherits Entity rather than InsObject, but follows the same setter and callback pattern.
        ''' Num is an Integer, so 0 is omitted on write and reads back as 0.
        ''' </summary>
        <DataField("num")>
        <DataMember(Name:="Num", EmitDefaultValue:=False)>
        Protected m_Num As Integer

        ''' <summary>
        ''' Typed IdValue rather than Integer like the other ids here. EmitDefaultValue:=False drops
        ''' it only when it equals the type's default, and the callbacks below never touch it.
        ''' </summary>
        <DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As IdValue

        ''' <summary>
        ''' Integer ids with EmitDefaultValue:=False: a 0 is not written and reads back as 0, so a
        ''' stored 0 can't be told apart from a missing value.
        ''' </summary>
        <DataField("relationshiptype_id")>
        <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)>
        Protected m_RelationshipTypeId As Integer

        <DataField("driverexcludetype_id")>
        <DataMember(Name:="DriverExcludeTypeId", EmitDefaultValue:=False)>
        Protected m_DriverExcludeTypeId As Integer

        ''' <summary>
        ''' One of the two string fields in this class, with m_ExternalUnitId, that the three
        ''' serialization callbacks switch between Nothing and empty string.
        ''' </summary>
        <DataField("driverexcludetypedscr")>
        <DataMember(Name:="DriverExcludeTypeDescription", EmitDefaultValue:=False)>
        Protected m_DriverExcludeTypeDescription As String

        <DataField("external_unit_identifier")>
        <DataMember(Name:="ExternalUnitId", EmitDefaultValue:=False)>
        Protected m_ExternalUnitId As String

#End Region

#Region " Object Initialization "

        ''' <summary>
        ''' Only calls the Entity constructor, so both string fields are Nothing until assigned or
        ''' until a callback fills them.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property Num() As Integer
            Get
                Return Me.m_Num
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_Num, value, "Num")
            End Set
        End Property

        Public Property ClaimPayeeId() As IdValue
            Get
                Return Me.m_ClaimPayeeId
            End Get
            Set(ByVal value As IdValue)
                ' The IdValue is handed to SetFieldValue as given, so assigning Nothing is passed
                ' straight through. No callback in this class replaces it later.
                Me.SetFieldValue(Me.m_ClaimPayeeId, value, "ClaimPayeeId")
            End Set
        End Property

        Public Property RelationshipTypeId() As Integer
            Get
                Return Me.m_RelationshipTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_RelationshipTypeId, value, "RelationshipTypeId")
            End Set
        End Property

        Public Property DriverExcludeTypeId() As Integer
            Get
                Return Me.m_DriverExcludeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_DriverExcludeTypeId, value, "DriverExcludeTypeId")
            End Set
        End Property

        Public Property DriverExcludeTypeDescription() As String
            Get
                Return Me.m_DriverExcludeTypeDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_DriverExcludeTypeDescription, value, "DriverExcludeTypeDescription")
            End Set
        End Property

        Public Property ExternalUnitId() As String
            Get
                Return Me.m_ExternalUnitId
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_ExternalUnitId, value, "ExternalUnitId")
            End Set
        End Property

#End Region

#Region "Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Each blank string is cleared to Nothing so the serializer skips it. The two lines
            ' are independent, so their order doesn't matter.
            If String.IsNullOrWhiteSpace(Me.m_DriverExcludeTypeDescription) Then Me.m_DriverExcludeTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ExternalUnitId) Then Me.m_ExternalUnitId = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Undoes the pre-write clearing so callers see empty strings again. Each line mirrors
            ' one in OnSerializingMethod and one in OnDeserializedMethod, so a new string field
            ' must be added to all three callbacks.
            If Me.m_DriverExcludeTypeDescription Is Nothing Then Me.m_DriverExcludeTypeDescription = String.Empty
            If Me.m_ExternalUnitId Is Nothing Then Me.m_ExternalUnitId = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Still keeping this equals nothing check here because when an object registers with Diamond via XML, deserialized is never called
            'but it uses the temporary serialization classes created in memory, therefore, you lose all your serialized data.

            If Me.m_DriverExcludeTypeDescription Is Nothing Then Me.m_DriverExcludeTypeDescription = String.Empty
            ' Input lacking ExternalUnitId leaves the field Nothing after reading, and this line
            ' makes it an empty string, as the line above does for the description.
            If Me.m_ExternalUnitId Is Nothing Then Me.m_ExternalUnitId = String.Empty

        End Sub

#End Region

    End Class


    ''' -----------------------------------------------------------------------------
    ''' Project	 : Diamond.Common.Objects
    ''' Class	 : ListedPersonList
    ''' 
    ''' -----------------------------------------------------------------------------
    <Serializable()>
    <DataContract(Name:="ClaimListedPersonList", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ListedPersonList

        Inherits InsObject

#Region " Private Fields "

        ''' <summary>
        ''' Inherits InsObject, unlike ListedPersonData, though both carry a Num and a
        ''' driver-exclusion field. Here that field is text, while ListedPersonData keeps an integer
        ''' id plus a description.
        ''' </summary>
        <DataField("num")>
        <DataMember(Name:="Num", EmitDefaultValue:=False)>
        Protected m_Num As Integer

        ''' <summary>
        ''' Stored with the NameAddressSource type and exposed as NameAddressSourceId. None of the
        ''' serialization callbacks in this class touch it.
        ''' </summary>
        <DataField("nameaddresssource_id")>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As NameAddressSource

        <DataField("name")>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As String

        ''' <summary>
        ''' Its DataField name "type" differs from its DataMember name DriverExcludeType, so the two
        ''' attributes must be kept in step by hand if either is renamed.
        ''' </summary>
        <DataField("type")>
        <DataMember(Name:="DriverExcludeType", EmitDefaultValue:=False)>
        Protected m_DriverExcludeType As String

#End Region

#Region " Object Initialization "

        ''' <summary>
        ''' Only calls the InsObject constructor, so Name and DriverExcludeType stay Nothing until
        ''' set or filled by a callback.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property Num() As Integer
            Get
                Return Me.m_Num
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_Num, value, "Num")
            End Set
        End Property

        Public Property NameAddressSourceId() As NameAddressSource
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal value As NameAddressSource)
                Me.SetFieldValue(Me.m_NameAddressSourceId, value, "NameAddressSourceId")
            End Set
        End Property

        Public Property Name() As String
            Get
                Return Me.m_Name
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_Name, value, "Name")
            End Set
        End Property

        Public Property DriverExcludeType() As String
            Get
                Return Me.m_DriverExcludeType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_DriverExcludeType, value, "DriverExcludeType")
            End Set
        End Property

#End Region

#Region "Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Applies the same pre-write rule as the classes above to Name and DriverExcludeType,
            ' so a name of "" or "  " is not emitted at all.
            If String.IsNullOrWhiteSpace(Me.m_Name) Then Me.m_Name = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DriverExcludeType) Then Me.m_DriverExcludeType = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After writing, both strings are restored, so an entry with a blank name never hands
            ' Nothing back to callers.
            If Me.m_Name Is Nothing Then Me.m_Name = String.Empty
            If Me.m_DriverExcludeType Is Nothing Then Me.m_DriverExcludeType = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Still keeping this equals nothing check here because when an object registers with Diamond via XML, deserialized is never called
            'but it uses the temporary serialization classes created in memory, therefore, you lose all your serialized data.

            If Me.m_Name Is Nothing Then Me.m_Name = String.Empty
            ' Reading input without Name or DriverExcludeType leaves Nothing in those fields;
            ' these two lines replace it with empty strings.
            If Me.m_DriverExcludeType Is Nothing Then Me.m_DriverExcludeType = String.Empty

        End Sub

#End Region

    End Class

#End Region

    ''' -----------------------------------------------------------------------------
    ''' Project	 : Diamond.Common.Objects
    ''' Class	 : Objects.Claims.Property
    ''' 
    ''' -----------------------------------------------------------------------------
    <Serializable()>
    <KnownType(GetType(ClaimControl.ClaimControlPropertySpreadsheetLink))>
    <DataContract(Name:="ClaimProperty", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class [Property]
        Inherits InsObject

#Region " Private Fields "

        ''' <summary>
        ''' Carries only a DataMember attribute with no DataField name, as does m_Location below.
        ''' Every other field in this class has one.
        ''' </summary>
        <DataMember(Name:="MyPropertyNum", EmitDefaultValue:=False)>
        Protected m_MyPropertyNum As Integer

        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As Integer

        <DataField("address_id")>
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)>
        Protected m_AddressId As Integer

        <DataField("location_of_accident")>
        <DataMember(Name:="LocationOfAccident", EmitDefaultValue:=False)>
        Protected m_LocationOfAccident As String

        ''' <summary>
        ''' Decimal amount with EmitDefaultValue:=False: an amount of 0 is omitted and reads back as
        ''' 0.
        ''' </summary>
        <DataField("estimated_amount")>
        <DataMember(Name:="EstimatedAmount", EmitDefaultValue:=False)>
        Protected m_EstimatedAmount As Decimal

        <DataField("damage_dscr")>
        <DataMember(Name:="DamageDescription", EmitDefaultValue:=False)>
        Protected m_DamageDescription As String

        <DataField("dwellingtype_id")>
        <DataMember(Name:="DwellingTypeId", EmitDefaultValue:=False)>
        Protected m_DwellingTypeId As Integer

        <DataField("claimlocationoflosstype_id")>
        <DataMember(Name:="ClaimLocationOfLossTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLocationOfLossTypeId As Integer

        ''' <summary>
        ''' Holds the whole address object, serialized under Location and also reachable through the
        ''' Children registry built below. AddressId is a separate integer, and nothing in this
        ''' class keeps the two in step.
        ''' </summary>
        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Protected m_Location As Address

#End Region

#Region " Object Initialization "

        ''' <summary>
        ''' Only calls the InsObject constructor, so m_Spreadsheets, m_Location and the string
        ''' fields all start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property MyPropertyNum() As Integer
            Get
                Return Me.m_MyPropertyNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_MyPropertyNum, Value, "MyPropertyNum")
            End Set
        End Property

        Public Property LocationNum() As Integer
            Get
                Return Me.m_LocationNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_LocationNum, Value, "LocationNum")
            End Set
        End Property

        Public Property AddressId() As Integer
            Get
                Return Me.m_AddressId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_AddressId, Value, "AddressId")
            End Set
        End Property

        Public Property LocationOfAccident() As String
            Get
                Return Me.m_LocationOfAccident
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Me.m_LocationOfAccident, Value, "LocationOfAccident")
            End Set
        End Property

        ''' <summary>
        ''' Declared among the properties but still a DataMember, so a Nothing collection is left
        ''' out on write while an empty one created by the getter is written. The KnownType
        ''' attribute on the class lets the data contract serializer accept
        ''' ClaimControlPropertySpreadsheetLink items in it.
        ''' </summary>
        <DataMember(Name:="Spreadsheets", EmitDefaultValue:=False)>
        Protected m_Spreadsheets As InsCollection(Of ClaimControl.ClaimControlPropertySpreadsheetLink)
        Public Property Spreadsheets As InsCollection(Of ClaimControl.ClaimControlPropertySpreadsheetLink)
            Get
                ' The getter never returns Nothing. Assigning Nothing through the setter is
                ' allowed, and the next read replaces it with a new empty collection. That
                ' replacement writes the field directly and does not go through SetFieldValue.
                If (Me.m_Spreadsheets Is Nothing) Then
                    Me.m_Spreadsheets = New InsCollection(Of ClaimControl.ClaimControlPropertySpreadsheetLink)
                End If
                Return Me.m_Spreadsheets
            End Get
            Set(value As InsCollection(Of ClaimControl.ClaimControlPropertySpreadsheetLink))
                Me.SetFieldValue(Me.m_Spreadsheets, value, "Spreadsheets")
            End Set
        End Property

        Public Property EstimatedAmount() As Decimal
            Get
                Return Me.m_EstimatedAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Me.m_EstimatedAmount, Value, "EstimatedAmount")
            End Set
        End Property

        Public Property DamageDescription() As String
            Get
                Return Me.m_DamageDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Me.m_DamageDescription, Value, "DamageDescription")
            End Set
        End Property

        Public Property DwellingTypeId() As Integer
            Get
                Return Me.m_DwellingTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_DwellingTypeId, Value, "DwellingTypeId")
            End Set
        End Property

        Public Property ClaimLocationOfLossTypeId() As Integer
            Get
                Return Me.m_ClaimLocationOfLossTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_ClaimLocationOfLossTypeId, Value, "ClaimLocationOfLossTypeId")
            End Set
        End Property

        Public Property Location() As Address
            Get
                Return Me.m_Location
            End Get
            Set(ByVal value As Address)
                ' Unlike every other setter in this file, this one passes a fourth argument,
                ' False, to SetFieldValue.
                Me.SetFieldValue(Me.m_Location, value, "Location", False)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps the registry out of binary serialization, and with no DataMember the
        ''' data contract serializer skips it too. After any read it is Nothing, and the Children
        ''' getter rebuilds it.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of [Property])

        Public Overrides ReadOnly Property Children As Diamond.Common.Objects.Children
            Get
                ' The registry is built once, on first read, and cached. It wraps the base class's
                ' Children and adds one entry named Location whose lambdas read and write the
                ' Location property. Writes through the registry therefore reach SetFieldValue
                ' with the same False argument as a direct assignment.
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of [Property])(MyBase.Children)
                    Me.m_Children.Add(Of Address)("Location",
                                                  Function(x) x.Location,
                                                  Sub(x, y) x.Location = y)
                End If
                Return Me.m_Children
            End Get

        End Property

#End Region

#Region "Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Blank accident location and damage description are set to Nothing so they are left
            ' out of the output. The numeric fields, Location and Spreadsheets are not altered
            ' here.
            If String.IsNullOrWhiteSpace(Me.m_LocationOfAccident) Then Me.m_LocationOfAccident = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DamageDescription) Then Me.m_DamageDescription = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Puts both strings back to empty after writing, so a damage description of only
            ' spaces returns as an empty string.
            If Me.m_LocationOfAccident Is Nothing Then Me.m_LocationOfAccident = String.Empty
            If Me.m_DamageDescription Is Nothing Then Me.m_DamageDescription = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Still keeping this equals nothing check here because when an object registers with Diamond via XML, deserialized is never called
            'but it uses the temporary serialization classes created in memory, therefore, you lose all your serialized data.
            If Me.m_LocationOfAccident Is Nothing Then Me.m_LocationOfAccident = String.Empty
            ' Text fields missing from the input stay Nothing after reading; this line and the one
            ' above make them empty strings.
            If Me.m_DamageDescription Is Nothing Then Me.m_DamageDescription = String.Empty
        End Sub

#End Region

    End Class


    ''' -----------------------------------------------------------------------------
    ''' Project	 : Diamond.Common.Objects
    ''' Class	 : Objects.Claims.ClaimSubCoverage
    ''' 
    ''' -----------------------------------------------------------------------------
    <Serializable()>
    <DataContract(Name:="ClaimSubCoverage", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimSubCoverage", "", New String() {"claimcontrol_id", "claimexposure_id", "claimsubexposure_num", "claimcoverage_num", "claimsubcoverage_num"})>
    Public Class ClaimSubCoverage
        Inherits InsObject

#Region " Private Fields "

        ''' <summary>
        ''' The DataTable attribute on the class lists five names that match, in order, the
        ''' DataField names of this field and the next four.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataField("claimexposure_id")>
        <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)>
        Protected m_ClaimExposureId As Integer

        <DataField("claimsubexposure_num")>
        <DataMember(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)>
        Protected m_ClaimSubExposureNum As Integer

        <DataField("claimcoverage_num")>
        <DataMember(Name:="ClaimCoverageNum", EmitDefaultValue:=False)>
        Protected m_ClaimCoverageNum As Integer

        <DataField("claimsubcoverage_num")>
        <DataMember(Name:="ClaimSubCoverageNum", EmitDefaultValue:=False)>
        Protected m_ClaimSubCoverageNum As Integer

        ''' <summary>
        ''' Dates of type InsDateTime rather than Date. The callbacks below move them between an
        ''' empty state and a nothing state with their own IsEmpty, SetToNothing, IsNothing and
        ''' SetToEmpty calls, just as they move the strings between "" and Nothing.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)>
        Protected m_EffDate As InsDateTime

        <DataField("exp_date")>
        <DataMember(Name:="ExpDate", EmitDefaultValue:=False)>
        Protected m_ExpDate As InsDateTime

        <DataField("subcoveragecode_id")>
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_SubCoverageCodeId As Integer

        ''' <summary>
        ''' Boolean flags with EmitDefaultValue:=False: False is not written and reads back as
        ''' False, so only True values appear in the output.
        ''' </summary>
        <DataField("has_coverage")>
        <DataMember(Name:="HasCoverage", EmitDefaultValue:=False)>
        Protected m_HasCoverage As Boolean

        <DataField("is_default")>
        <DataMember(Name:="IsDefault", EmitDefaultValue:=False)>
        Protected m_IsDefault As Boolean

        <DataField("record_only")>
        <DataMember(Name:="RecordOnly", EmitDefaultValue:=False)>
        Protected m_RecordOnly As Boolean

        <DataField("limit_dscr")>
        <DataMember(Name:="LimitDescription", EmitDefaultValue:=False)>
        Protected m_LimitDescription As String

        <DataField("deductible_dscr")>
        <DataMember(Name:="DeductibleDescription", EmitDefaultValue:=False)>
        Protected m_DeductibleDescription As String

        ''' <summary>
        ''' A separate field from m_ClaimCoverageNum, and not among the five names listed in the
        ''' DataTable attribute.
        ''' </summary>
        <DataField("coverage_num")>
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)>
        Protected m_CoverageNum As Integer

        ''' <summary>
        ''' Plain Date rather than InsDateTime, and not touched by the callbacks. With
        ''' EmitDefaultValue:=False an unset value, which is Date.MinValue, is omitted and reads
        ''' back the same.
        ''' </summary>
        <DataField("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("coverage_limitations")>
        <DataMember(Name:="CoverageLimitations", EmitDefaultValue:=False)>
        Protected m_CoverageLimitations As String

        ''' <summary>
        ''' Decimal percentage; 0 is omitted on write and reads back as 0.
        ''' </summary>
        <DataField("coinsurance_percent")>
        <DataMember(Name:="CoinsurancePercent", EmitDefaultValue:=False)>
        Protected m_CoinsurancePercent As Decimal

        <DataField("include_in_medical")>
        <DataMember(Name:="IncludeInMedical", EmitDefaultValue:=False)>
        Protected m_IncludeInMedical As Boolean

#End Region

#Region " Object Initialization "

        ''' <summary>
        ''' Only calls the InsObject constructor, so the four description strings start as Nothing
        ''' until set or filled by a callback.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Public Property ClaimExposureId() As Integer
            Get
                Return Me.m_ClaimExposureId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_ClaimExposureId, value, "ClaimExposureId")
            End Set
        End Property

        Public Property ClaimSubExposureNum() As Integer
            Get
                Return Me.m_ClaimSubExposureNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_ClaimSubExposureNum, value, "ClaimSubExposureNum")
            End Set
        End Property

        Public Property ClaimCoverageNum() As Integer
            Get
                Return Me.m_ClaimCoverageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_ClaimCoverageNum, value, "ClaimCoverageNum")
            End Set
        End Property

        Public Property ClaimSubCoverageNum() As Integer
            Get
                Return Me.m_ClaimSubCoverageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_ClaimSubCoverageNum, value, "ClaimSubCoverageNum")
            End Set
        End Property

        Public Property EffDate() As InsDateTime
            Get
                Return Me.m_EffDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Me.m_EffDate, value, "EffDate")
            End Set
        End Property

        Public Property ExpDate() As InsDateTime
            Get
                Return Me.m_ExpDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Me.m_ExpDate, value, "ExpDate")
            End Set
        End Property

        Public Property SubCoverageCodeId() As Integer
            Get
                Return Me.m_SubCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_SubCoverageCodeId, value, "SubCoverageCodeId")
            End Set
        End Property

        Public Property HasCoverage() As Boolean
            Get
                Return Me.m_HasCoverage
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_HasCoverage, value, "HasCoverage")
            End Set
        End Property

        Public Property IsDefault() As Boolean
            Get
                Return Me.m_IsDefault
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_IsDefault, value, "IsDefault")
            End Set
        End Property

        Public Property RecordOnly() As Boolean
            Get
                Return Me.m_RecordOnly
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_RecordOnly, value, "RecordOnly")
            End Set
        End Property

        Public Property LimitDescription() As String
            Get
                Return Me.m_LimitDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_LimitDescription, value, "LimitDescription")
            End Set
        End Property

        Public Property DeductibleDescription() As String
            Get
                Return Me.m_DeductibleDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_DeductibleDescription, value, "DeductibleDescription")
            End Set
        End Property

        Public Property CoverageNum() As Integer
            Get
                Return Me.m_CoverageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_CoverageNum, value, "CoverageNum")
            End Set
        End Property

        Public Property LastModifiedDate() As Date
            Get
                Return Me.m_LastModifiedDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(Me.m_LastModifiedDate, value, "LastModifiedDate")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_Description, value, "Description")
            End Set
        End Property

        Public Property CoverageLimitations() As String
            Get
                Return Me.m_CoverageLimitations
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_CoverageLimitations, value, "CoverageLimitations")
            End Set
        End Property

        Public Property CoinsurancePercent() As Decimal
            Get
                Return Me.m_CoinsurancePercent
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Me.m_CoinsurancePercent, value, "CoinsurancePercent")
            End Set
        End Property

        Public Property IncludeInMedical() As Boolean
            Get
                Return Me.m_IncludeInMedical
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_IncludeInMedical, value, "IncludeInMedical")
            End Set
        End Property

#End Region

#Region "Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Blank descriptions become Nothing so they are not written; for example a limit
            ' description of "  " produces no LimitDescription element.
            If String.IsNullOrWhiteSpace(Me.m_LimitDescription) Then Me.m_LimitDescription = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DeductibleDescription) Then Me.m_DeductibleDescription = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
            If String.IsNullOrWhiteSpace(Me.m_CoverageLimitations) Then Me.m_CoverageLimitations = Nothing
            ' An empty effective or expiry date is switched to its nothing state before the
            ' serializer sees it, in the same way blank strings are cleared above.
            If Me.m_EffDate.IsEmpty() Then Me.m_EffDate.SetToNothing()
            If Me.m_ExpDate.IsEmpty() Then Me.m_ExpDate.SetToNothing()
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Reverses the pre-write step string by string, so each description is an empty string
            ' again once the write finishes.
            If Me.m_LimitDescription Is Nothing Then Me.m_LimitDescription = String.Empty
            If Me.m_DeductibleDescription Is Nothing Then Me.m_DeductibleDescription = String.Empty
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_CoverageLimitations Is Nothing Then Me.m_CoverageLimitations = String.Empty
            ' Dates put into the nothing state before writing are switched back to empty with
            ' SetToEmpty, so in-memory code sees them as empty again.
            If Me.m_EffDate.IsNothing() Then Me.m_EffDate.SetToEmpty()
            If Me.m_ExpDate.IsNothing() Then Me.m_ExpDate.SetToEmpty()
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Applies the same fills as OnSerializedMethod to freshly read data. A deserialized
            ' sub-coverage therefore matches one that has just been written: missing strings
            ' become "" and dates in the nothing state become empty.
            If Me.m_LimitDescription Is Nothing Then Me.m_LimitDescription = String.Empty
            If Me.m_DeductibleDescription Is Nothing Then Me.m_DeductibleDescription = String.Empty
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_CoverageLimitations Is Nothing Then Me.m_CoverageLimitations = String.Empty
            If Me.m_EffDate.IsNothing() Then Me.m_EffDate.SetToEmpty()
            If Me.m_ExpDate.IsNothing() Then Me.m_ExpDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
