' Holds one entry in a listing of third-party report requests: policy and unit identifiers,
' request and receipt dates, who ordered it, driver and score details, and display fields, all as
' a serializable data contract derived from InsObject. Each property getter returns its backing
' field, and each setter passes the value to the inherited SetFieldValue under the member's own
' name. The Children property registers the two object-valued members, UnitName and UnitAddress,
' with the base class's child list. Three serialization callbacks keep the sixteen string fields
' consistent. Blank strings become Nothing just before writing so they are left out, and Nothing
' becomes String.Empty again after writing and after reading.
Imports Diamond.Common.Enums.ThirdParty
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports System.Runtime.Serialization


Namespace Objects.ThirdParty
    <Global.System.SerializableAttribute(),
 Global.System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReportListingItem
        Inherits InsObject

#Region "Property Member Variables"
        ''' <summary>
        ''' Every DataMember in this class sets EmitDefaultValue False, so the serializer omits a
        ''' member whose value equals its type's default: 0 for integers, False for Boolean, Nothing
        ''' for strings and objects. String.Empty is not Nothing, so an empty string would still be
        ''' written; OnSerializingMethod below deals with that.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer

        <DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)>
        Protected m_ChoicePointTransmissionNum As Integer

        ''' <summary>
        ''' Starts as ProductType.None rather than a raw number. Whether it is omitted on write
        ''' depends on the numeric value of None, because only an enum's zero value counts as its
        ''' default.
        ''' </summary>
        <DataMember(Name:="ProductTypeId", EmitDefaultValue:=False)>
        Protected m_ProductTypeId As ProductType = ProductType.None

        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Protected m_ThirdPartyStatusId As ThirdPartyStatus = ThirdPartyStatus.None

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String = String.Empty

        <DataMember(Name:="LOBCategoryId", EmitDefaultValue:=False)>
        Protected m_LOBCategoryId As Integer

        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' Nothing until assigned, and the getter does not create one, so readers of UnitName must
        ''' allow for Nothing; an unset name is left out of the serialized data.
        ''' </summary>
        <DataMember(Name:="UnitName", EmitDefaultValue:=False)>
        Protected m_UnitName As Name = Nothing

        ''' <summary>
        ''' The starting value 1800-01-01 is not DateTime's default (0001-01-01), so a date that was
        ''' never set is still written out as 1800-01-01. On reading, the serializer runs no field
        ''' initializers, so a date missing from the input arrives as 0001-01-01; the callbacks
        ''' below restore strings only, not dates.
        ''' </summary>
        <DataMember(Name:="DateRequested", EmitDefaultValue:=False)>
        Protected m_DateRequested As Date = New System.DateTime(1800, 1, 1)

        <DataMember(Name:="DateReceived", EmitDefaultValue:=False)>
        Protected m_DateReceived As Date = New System.DateTime(1800, 1, 1)

        <DataMember(Name:="OrderedBy", EmitDefaultValue:=False)>
        Protected m_OrderedBy As String = String.Empty

        <DataMember(Name:="OrderedByDisplayName", EmitDefaultValue:=False)>
        Protected m_OrderedByDisplayName As String = String.Empty

        <DataMember(Name:="UnitAddress", EmitDefaultValue:=False)>
        Protected m_UnitAddress As Address = Nothing

        <DataMember(Name:="DriverLicenseNumber", EmitDefaultValue:=False)>
        Protected m_DriverLicenseNumber As String = String.Empty

        <DataMember(Name:="DriverLicenseState", EmitDefaultValue:=False)>
        Protected m_DriverLicenseState As String = String.Empty

        <DataMember(Name:="DriverLicenseStateId", EmitDefaultValue:=False)>
        Protected m_DriverLicenseStateId As Integer

        ''' <summary>
        ''' Date of birth is kept as a string, not a Date, so no format is checked here and it gets
        ''' the same blank-to-Nothing handling as the other strings.
        ''' </summary>
        <DataMember(Name:="DateOfBirth", EmitDefaultValue:=False)>
        Protected m_DateOfBirth As String = String.Empty

        <DataMember(Name:="SSN", EmitDefaultValue:=False)>
        Protected m_SSN As String = String.Empty

        <DataMember(Name:="Gender", EmitDefaultValue:=False)>
        Protected m_Gender As String = String.Empty

        <DataMember(Name:="InsuranceScore", EmitDefaultValue:=False)>
        Protected m_InsuranceScore As String = String.Empty

        <DataMember(Name:="InsuranceScoreMessage", EmitDefaultValue:=False)>
        Protected m_InsuranceScoreMessage As String = String.Empty

        <DataMember(Name:="UnitStatusId", EmitDefaultValue:=False)>
        Protected m_UnitStatusId As Integer

        <DataMember(Name:="UnitStatusDescription", EmitDefaultValue:=False)>
        Protected m_UnitStatusDescription As String = String.Empty

        <DataMember(Name:="UnitRelationshipId", EmitDefaultValue:=False)>
        Protected m_UnitRelationshipId As Integer

        <DataMember(Name:="UnitRelationshipDescription", EmitDefaultValue:=False)>
        Protected m_UnitRelationshipDescription As String = String.Empty

        ''' <summary>
        ''' Held as a string rather than a Guid, so any text is accepted and a blank value is
        ''' handled like the other blank strings.
        ''' </summary>
        <DataMember(Name:="QuoteBackGUID", EmitDefaultValue:=False)>
        Protected m_QuoteBackGUID As String = String.Empty

        ''' <summary>
        ''' False is the Boolean default and is never written; after deserialization an omitted
        ''' value reads back as False.
        ''' </summary>
        <DataMember(Name:="Selected", EmitDefaultValue:=False)>
        Protected m_Selected As Boolean

        <DataMember(Name:="CompressSymbol", EmitDefaultValue:=False)>
        Protected m_CompressSymbol As String = String.Empty

        <DataMember(Name:="ViewColumn", EmitDefaultValue:=False)>
        Protected m_ViewColumn As String = String.Empty
#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Every property below follows the same pattern: the getter returns the field directly,
        ''' and the setter hands the field, the new value and a name identical to the DataMember
        ''' name to SetFieldValue from InsObject. The fourth argument is True for the value and
        ''' string members and False only for UnitName and UnitAddress, the two object-valued
        ''' members that are also registered in Children.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property ChoicePointTransmissionNum() As Integer
            Get
                Return m_ChoicePointTransmissionNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_ChoicePointTransmissionNum, value, "ChoicePointTransmissionNum", True)
            End Set
        End Property

        Public Property ProductTypeId() As ProductType
            Get
                Return m_ProductTypeId
            End Get
            Set(value As ProductType)
                Me.SetFieldValue(m_ProductTypeId, value, "ProductTypeId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As ThirdPartyStatus
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As ThirdPartyStatus)
                Me.SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property LOBCategoryId() As Integer
            Get
                Return m_LOBCategoryId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_LOBCategoryId, value, "LOBCategoryId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                Me.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property UnitName() As Name
            Get
                Return m_UnitName
            End Get
            Set(value As Name)
                ' False here, as for UnitAddress, while every scalar property passes True; a new
                ' child-object property should follow the False side to match the two registered
                ' in Children.
                Me.SetFieldValue(m_UnitName, value, "UnitName", False)
            End Set
        End Property

        Public Property DateRequested() As Date
            Get
                Return m_DateRequested
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_DateRequested, value, "DateRequested", True)
            End Set
        End Property

        Public Property DateReceived() As Date
            Get
                Return m_DateReceived
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_DateReceived, value, "DateReceived", True)
            End Set
        End Property

        Public Property OrderedBy() As String
            Get
                Return m_OrderedBy
            End Get
            Set(value As String)
                Me.SetFieldValue(m_OrderedBy, value, "OrderedBy", True)
            End Set
        End Property

        Public Property OrderedByDisplayName() As String
            Get
                Return m_OrderedByDisplayName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_OrderedByDisplayName, value, "OrderedByDisplayName", True)
            End Set
        End Property

        Public Property UnitAddress() As Address
            Get
                Return m_UnitAddress
            End Get
            Set(value As Address)
                Me.SetFieldValue(m_UnitAddress, value, "UnitAddress", False)
            End Set
        End Property

        Public Property DriverLicenseNumber() As String
            Get
                Return m_DriverLicenseNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_DriverLicenseNumber, value, "DriverLicenseNumber", True)
            End Set
        End Property

        Public Property DriverLicenseState() As String
            Get
                Return m_DriverLicenseState
            End Get
            Set(value As String)
                Me.SetFieldValue(m_DriverLicenseState, value, "DriverLicenseState", True)
            End Set
        End Property

        Public Property DriverLicenseStateId() As Integer
            Get
                Return m_DriverLicenseStateId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_DriverLicenseStateId, value, "DriverLicenseStateId", True)
            End Set
        End Property

        Public Property DateOfBirth() As String
            Get
                Return m_DateOfBirth
            End Get
            Set(value As String)
                Me.SetFieldValue(m_DateOfBirth, value, "DateOfBirth", True)
            End Set
        End Property

        Public Property SSN() As String
            Get
                Return m_SSN
            End Get
            Set(value As String)
                Me.SetFieldValue(m_SSN, value, "SSN", True)
            End Set
        End Property

        Public Property Gender() As String
            Get
                Return m_Gender
            End Get
            Set(value As String)
                Me.SetFieldValue(m_Gender, value, "Gender", True)
            End Set
        End Property

        Public Property InsuranceScore() As String
            Get
                Return m_InsuranceScore
            End Get
            Set(value As String)
                Me.SetFieldValue(m_InsuranceScore, value, "InsuranceScore", True)
            End Set
        End Property

        Public Property InsuranceScoreMessage() As String
            Get
                Return m_InsuranceScoreMessage
            End Get
            Set(value As String)
                Me.SetFieldValue(m_InsuranceScoreMessage, value, "InsuranceScoreMessage", True)
            End Set
        End Property

        Public Property UnitStatusId() As Integer
            Get
                Return m_UnitStatusId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_UnitStatusId, value, "UnitStatusId", True)
            End Set
        End Property

        Public Property UnitStatusDescription() As String
            Get
                Return m_UnitStatusDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(m_UnitStatusDescription, value, "UnitStatusDescription", True)
            End Set
        End Property

        Public Property UnitRelationshipId() As Integer
            Get
                Return m_UnitRelationshipId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_UnitRelationshipId, value, "UnitRelationshipId", True)
            End Set
        End Property

        Public Property UnitRelationshipDescription() As String
            Get
                Return m_UnitRelationshipDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(m_UnitRelationshipDescription, value, "UnitRelationshipDescription", True)
            End Set
        End Property

        Public Property QuoteBackGUID() As String
            Get
                Return m_QuoteBackGUID
            End Get
            Set(value As String)
                Me.SetFieldValue(m_QuoteBackGUID, value, "QuoteBackGUID", True)
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return m_Selected
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_Selected, value, "Selected", True)
            End Set
        End Property

        Public Property CompressSymbol() As String
            Get
                Return m_CompressSymbol
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CompressSymbol, value, "CompressSymbol", True)
            End Set
        End Property

        Public Property ViewColumn() As String
            Get
                Return m_ViewColumn
            End Get
            Set(value As String)
                Me.SetFieldValue(m_ViewColumn, value, "ViewColumn", True)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Never serialized: it carries no DataMember, and NonSerialized keeps binary formatting
        ''' from writing it. After any deserialization it is Nothing, and the getter below rebuilds
        ''' it on first use.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of ReportListingItem)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built lazily and cached, so the lambdas are created once per instance and later
                ' reads return the same object.
                If m_Children Is Nothing Then

                    ' Seeded with MyBase.Children so this list builds on what the base class
                    ' exposes before the two entries below are added.
                    m_Children = New Children(Of ReportListingItem)(MyBase.Children)

                    ' Each entry pairs the property name with a getter and a setter lambda. The
                    ' setter goes through the public property, so replacing a child this way also
                    ' passes through SetFieldValue with the False flag.
                    m_Children.Add(Of Name)("UnitName",
                        Function(x) x.UnitName,
                        Sub(x, y) x.UnitName = y)

                    m_Children.Add(Of Address)("UnitAddress",
                        Function(x) x.UnitAddress,
                        Sub(x, y) x.UnitAddress = y)
                End If

                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before the object is written. Any string that is Nothing, empty or only
        ''' whitespace is set to Nothing, so EmitDefaultValue False drops it from the output. For
        ''' example, Gender = "  " becomes Nothing and is not written; OnSerializedMethod then turns
        ''' it into String.Empty, so the two spaces are lost on this instance too. A new string
        ''' field needs a line here and in both callbacks below.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace is the test, so a value of only spaces or tabs counts as blank,
            ' not just an empty string or Nothing.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_OrderedBy) Then
                m_OrderedBy = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_OrderedByDisplayName) Then
                m_OrderedByDisplayName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DriverLicenseNumber) Then
                m_DriverLicenseNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DriverLicenseState) Then
                m_DriverLicenseState = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DateOfBirth) Then
                m_DateOfBirth = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SSN) Then
                m_SSN = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Gender) Then
                m_Gender = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_InsuranceScore) Then
                m_InsuranceScore = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_InsuranceScoreMessage) Then
                m_InsuranceScoreMessage = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_UnitStatusDescription) Then
                m_UnitStatusDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_UnitRelationshipDescription) Then
                m_UnitRelationshipDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_QuoteBackGUID) Then
                m_QuoteBackGUID = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CompressSymbol) Then
                m_CompressSymbol = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ViewColumn) Then
                m_ViewColumn = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after writing completes and puts String.Empty back into each string field that
        ''' OnSerializingMethod cleared, so the properties return String.Empty rather than Nothing
        ''' afterwards. If writing throws before this point, those fields stay Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' An Is Nothing check is enough here, since OnSerializingMethod turns blanks into
            ' Nothing and never into any other value.
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_OrderedBy Is Nothing Then
                m_OrderedBy = String.Empty
            End If

            If m_OrderedByDisplayName Is Nothing Then
                m_OrderedByDisplayName = String.Empty
            End If

            If m_DriverLicenseNumber Is Nothing Then
                m_DriverLicenseNumber = String.Empty
            End If

            If m_DriverLicenseState Is Nothing Then
                m_DriverLicenseState = String.Empty
            End If

            If m_DateOfBirth Is Nothing Then
                m_DateOfBirth = String.Empty
            End If

            If m_SSN Is Nothing Then
                m_SSN = String.Empty
            End If

            If m_Gender Is Nothing Then
                m_Gender = String.Empty
            End If

            If m_InsuranceScore Is Nothing Then
                m_InsuranceScore = String.Empty
            End If

            If m_InsuranceScoreMessage Is Nothing Then
                m_InsuranceScoreMessage = String.Empty
            End If

            If m_UnitStatusDescription Is Nothing Then
                m_UnitStatusDescription = String.Empty
            End If

            If m_UnitRelationshipDescription Is Nothing Then
                m_UnitRelationshipDescription = String.Empty
            End If

            If m_QuoteBackGUID Is Nothing Then
                m_QuoteBackGUID = String.Empty
            End If

            If m_CompressSymbol Is Nothing Then
                m_CompressSymbol = String.Empty
            End If

            If m_ViewColumn Is Nothing Then
                m_ViewColumn = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Runs after reading. The data-contract serializer runs no constructors or field
        ''' initializers, so a string member absent from the input (as every blank one was on write)
        ''' would otherwise stay Nothing; each is set to String.Empty. Only strings are restored:
        ''' missing integers and enums stay zero, and a missing UnitName or UnitAddress stays
        ''' Nothing.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' This check also covers input that carried an explicit null for the member.
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_OrderedBy Is Nothing Then
                m_OrderedBy = String.Empty
            End If

            If m_OrderedByDisplayName Is Nothing Then
                m_OrderedByDisplayName = String.Empty
            End If

            If m_DriverLicenseNumber Is Nothing Then
                m_DriverLicenseNumber = String.Empty
            End If

            If m_DriverLicenseState Is Nothing Then
                m_DriverLicenseState = String.Empty
            End If

            If m_DateOfBirth Is Nothing Then
                m_DateOfBirth = String.Empty
            End If

            If m_SSN Is Nothing Then
                m_SSN = String.Empty
            End If

            If m_Gender Is Nothing Then
                m_Gender = String.Empty
            End If

            If m_InsuranceScore Is Nothing Then
                m_InsuranceScore = String.Empty
            End If

            If m_InsuranceScoreMessage Is Nothing Then
                m_InsuranceScoreMessage = String.Empty
            End If

            If m_UnitStatusDescription Is Nothing Then
                m_UnitStatusDescription = String.Empty
            End If

            If m_UnitRelationshipDescription Is Nothing Then
                m_UnitRelationshipDescription = String.Empty
            End If

            If m_QuoteBackGUID Is Nothing Then
                m_QuoteBackGUID = String.Empty
            End If

            If m_CompressSymbol Is Nothing Then
                m_CompressSymbol = String.Empty
            End If

            ' Last of the sixteen string fields; the list here matches the one in
            ' OnSerializingMethod field for field.
            If m_ViewColumn Is Nothing Then
                m_ViewColumn = String.Empty
            End If

        End Sub

    End Class
End Namespace
