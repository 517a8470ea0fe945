Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Utility
Imports System.Runtime.Serialization

Namespace Objects.Policy

    '''<summary>
    '''Class to load a MobileHomePark
    '''</summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "MobileHomePark")>
    <DataTable("Connection_Company", "MobileHomePark", "mobilehomepark_id", "mobilehomepark_id")>
    <KnownType(GetType(Coverage))>
    Public Class MobileHomePark
        Inherits InsTableObject
        Implements IStatusCode

#Region " Constructor "

        ''' <summary>
        ''' DataContractSerializer does not run this constructor when it builds an instance from a
        ''' payload. These defaults therefore hold only for objects created in code, and
        ''' OnDeserializedMethod gives deserialized objects the same empty values.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Text members start as "" rather than Nothing so callers can read them without a null
            ' check.
            m_ParkName = String.Empty
            m_AddressLine1 = String.Empty
            m_AddressLine2 = String.Empty
            m_City = String.Empty
            m_State = String.Empty
            m_County = String.Empty
            m_Zip = String.Empty
            m_PhoneNumber = String.Empty
            m_StatTerritory = String.Empty
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' <para>Gets or sets the MobileHomeParkId of the primary key.</para>
        ''' <para>Maps to db field mobilehomepark_id of type: INTEGER.</para>
        ''' </summary>
        Public Property MobileHomeParkId() As IdValue
            Get
                ' Created on first read, so the getter never returns Nothing. This also covers an
                ' object deserialized from a payload that left the member out, where the field
                ' arrives as Nothing.
                If m_MobileHomeParkId Is Nothing Then m_MobileHomeParkId = New IdValue
                Return m_MobileHomeParkId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_MobileHomeParkId, value, "MobileHomeParkId", True)
            End Set
        End Property
        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing id is left out of the output entirely, so a
        ''' receiver sees no MobileHomeParkId member rather than an empty one.
        ''' </summary>
        <DataField("mobilehomepark_id")>
        <DataMember(Name:="MobileHomeParkId", EmitDefaultValue:=False)>
        Protected m_MobileHomeParkId As IdValue

        ''' <summary>
        ''' <para>Gets or sets the MobileHomeParkNumber.</para>
        ''' <para>Maps to db field mobilehomepark_number of type: INTEGER.</para>
        ''' </summary>
        Public Property MobileHomeParkNumber() As IdValue
            Get
                ' Same first-read creation as MobileHomeParkId, so callers never get Nothing back.
                If m_MobileHomeParkNumber Is Nothing Then m_MobileHomeParkNumber = New IdValue
                Return m_MobileHomeParkNumber
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_MobileHomeParkNumber, value, "MobileHomeParkNumber", True)
            End Set
        End Property
        <DataField("mobilehomepark_number")>
        <DataMember(Name:="MobileHomeParkNumber", EmitDefaultValue:=False)>
        Protected m_MobileHomeParkNumber As IdValue

        ''' <summary>
        ''' <para>Gets or sets the ParkName member.</para>
        ''' <para>Maps to db field park_name of type: VARCHAR.</para>
        ''' </summary>
        Public Property ParkName() As String
            Get
                Return m_ParkName
            End Get
            Set(ByVal value As String)
                ' The name string handed to SetFieldValue is the DataMember name. StatusCode
                ' further down shows that it follows the DataMember name rather than the property
                ' name.
                SetFieldValue(m_ParkName, value, "ParkName", True)
            End Set
        End Property
        <DataField("park_name")>
        <DataMember(Name:="ParkName", EmitDefaultValue:=False)>
        Protected m_ParkName As String

        ''' <summary>
        ''' <para>Gets or sets the AddressLine1 member.</para>
        ''' <para>Maps to db field address_line1 of type: VARCHAR.</para>
        ''' </summary>
        Public Property AddressLine1() As String
            Get
                Return m_AddressLine1
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AddressLine1, value, "AddressLine1", True)
            End Set
        End Property
        <DataField("address_line1")>
        <DataMember(Name:="AddressLine1", EmitDefaultValue:=False)>
        Protected m_AddressLine1 As String

        ''' <summary>
        ''' <para>Gets or sets the AddressLine2 member.</para>
        ''' <para>Maps to db field address_line2 of type: VARCHAR.</para>
        ''' </summary>
        Public Property AddressLine2() As String
            Get
                Return m_AddressLine2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AddressLine2, value, "AddressLine2", True)
            End Set
        End Property
        <DataField("address_line2")>
        <DataMember(Name:="AddressLine2", EmitDefaultValue:=False)>
        Protected m_AddressLine2 As String

        ''' <summary>
        ''' <para>Gets or sets the City member.</para>
        ''' <para>Maps to db field city of type: VARCHAR.</para>
        ''' </summary>
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_City, value, "City", True)
            End Set
        End Property
        <DataField("city")>
        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Protected m_City As String

        ''' <summary>
        ''' <para>Gets or sets the State member.</para>
        ''' <para>Maps to db field state of type: VARCHAR.</para>
        ''' </summary>
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_State, value, "State", True)
            End Set
        End Property
        <DataField("state")>
        <DataMember(Name:="State", EmitDefaultValue:=False)>
        Protected m_State As String

        ''' <summary>
        ''' <para>Gets or sets the County member.</para>
        ''' <para>Maps to db field county of type: VARCHAR.</para>
        ''' </summary>
        Public Property County() As String
            Get
                Return m_County
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_County, value, "County", True)
            End Set
        End Property
        <DataField("county")>
        <DataMember(Name:="County", EmitDefaultValue:=False)>
        Protected m_County As String

        ''' <summary>
        ''' <para>Gets or sets the Zip member.</para>
        ''' <para>Maps to db field zip of type: VARCHAR.</para>
        ''' </summary>
        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Zip, value, "Zip", True)
            End Set
        End Property
        <DataField("zip")>
        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Protected m_Zip As String

        ''' <summary>
        ''' <para>Gets or sets the PhoneNumber member.</para>
        ''' <para>Maps to db field phone_number of type: VARCHAR.</para>
        ''' </summary>
        Public Property PhoneNumber() As String
            Get
                Return m_PhoneNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PhoneNumber, value, "PhoneNumber", True)
            End Set
        End Property
        <DataField("phone_number")>
        <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)>
        Protected m_PhoneNumber As String

        ''' <summary>
        ''' <para>Gets or sets the ParkTerritory member.</para>
        ''' <para>Maps to db field park_territory of type: INTEGER.</para>
        ''' </summary>
        Public Property ParkTerritory() As Integer
            Get
                Return m_ParkTerritory
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ParkTerritory, value, "ParkTerritory", True)
            End Set
        End Property
        ''' <summary>
        ''' EmitDefaultValue False drops zero. A ParkTerritory of 0 is not written, and the
        ''' receiver's field keeps its default 0, so 0 and an absent member cannot be told apart.
        ''' Units, InForce and the Id fields below behave the same way.
        ''' </summary>
        <DataField("park_territory")>
        <DataMember(Name:="ParkTerritory", EmitDefaultValue:=False)>
        Protected m_ParkTerritory As Integer

        ''' <summary>
        ''' <para>Gets or sets the Units member.</para>
        ''' <para>Maps to db field units of type: INTEGER.</para>
        ''' </summary>
        Public Property Units() As Integer
            Get
                Return m_Units
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Units, value, "Units", True)
            End Set
        End Property
        <DataField("units")>
        <DataMember(Name:="Units", EmitDefaultValue:=False)>
        Protected m_Units As Integer

        ''' <summary>
        ''' <para>Gets or sets the InForce member.</para>
        ''' <para>Maps to db field inforce of type: INTEGER.</para>
        ''' </summary>
        Public Property InForce() As Integer
            Get
                Return m_InForce
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_InForce, value, "InForce", True)
            End Set
        End Property
        <DataField("inforce")>
        <DataMember(Name:="InForce", EmitDefaultValue:=False)>
        Protected m_InForce As Integer

        ''' <summary>
        ''' <para>Gets or sets the PercentFull member.</para>
        ''' <para>Maps to db field percent_full of type: DECIMAL.</para>
        ''' </summary>
        Public Property PercentFull() As Decimal
            Get
                Return m_PercentFull
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PercentFull, value, "PercentFull", True)
            End Set
        End Property
        ''' <summary>
        ''' For Decimal the default is 0, so a PercentFull of 0.0 is omitted and reads back as 0 on
        ''' the other side. The same applies to ExposureLimit.
        ''' </summary>
        <DataField("percent_full")>
        <DataMember(Name:="PercentFull", EmitDefaultValue:=False)>
        Protected m_PercentFull As Decimal

        ''' <summary>
        ''' <para>Gets or sets the ExposureLimit member.</para>
        ''' <para>Maps to db field exposure_limit of type: DECIMAL.</para>
        ''' </summary>
        Public Property ExposureLimit() As Decimal
            Get
                Return m_ExposureLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_ExposureLimit, value, "ExposureLimit", True)
            End Set
        End Property
        <DataField("exposure_limit")>
        <DataMember(Name:="ExposureLimit", EmitDefaultValue:=False)>
        Protected m_ExposureLimit As Decimal

        ''' <summary>
        ''' <para>Gets or sets the MobileHomeParkOpen member.</para>
        ''' <para>Maps to db field mobilehomepark_open of type: BIT.</para>
        ''' </summary>
        Public Property MobileHomeParkOpen() As Boolean
            Get
                Return m_MobileHomeParkOpen
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_MobileHomeParkOpen, value, "MobileHomeParkOpen", True)
            End Set
        End Property
        ''' <summary>
        ''' False is the Boolean default, so a False MobileHomeParkOpen is never written and the
        ''' receiver reads the missing member as False. Flood and LessThanOneMileFromWater work the
        ''' same way.
        ''' </summary>
        <DataField("mobilehomepark_open")>
        <DataMember(Name:="MobileHomeParkOpen", EmitDefaultValue:=False)>
        Protected m_MobileHomeParkOpen As Boolean

        ''' <summary>
        ''' <para>Gets or sets the EffectiveDate member.</para>
        ''' <para>Maps to db field eff_date of type: DATETIME.</para>
        ''' </summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property
        ''' <summary>
        ''' OnSerializingMethod puts an empty date into its Nothing state before this member is
        ''' written. OnSerializedMethod and OnDeserializedMethod turn it back into an empty date.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

        ''' <summary>
        ''' <para>Gets or sets the ExpirationDate member.</para>
        ''' <para>Maps to db field exp_date of type: DATETIME.</para>
        ''' </summary>
        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property
        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime

        ''' <summary>
        ''' <para>Gets or sets the MobileHomeParkTypeId member.</para>
        ''' <para>Maps to db field mobilehomeparktype_id of type: INTEGER.</para>
        ''' </summary>
        Public Property MobileHomeParkTypeId() As Integer
            Get
                Return m_MobileHomeParkTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MobileHomeParkTypeId, value, "MobileHomeParkTypeId", True)
            End Set
        End Property
        <DataField("mobilehomeparktype_id")>
        <DataMember(Name:="MobileHomeParkTypeId", EmitDefaultValue:=False)>
        Protected m_MobileHomeParkTypeId As Integer

        ''' <summary>
        ''' <para>Gets or sets the Flood member.</para>
        ''' <para>Maps to db field flood of type: BIT.</para>
        ''' </summary>
        Public Property Flood() As Boolean
            Get
                Return m_Flood
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Flood, value, "Flood", True)
            End Set
        End Property
        <DataField("flood")>
        <DataMember(Name:="Flood", EmitDefaultValue:=False)>
        Protected m_Flood As Boolean

        ''' <summary>
        ''' <para>Gets or sets the LessThanOneMileFromWater member.</para>
        ''' <para>Maps to db field lessthan1milefromwater of type: BIT.</para>
        ''' </summary>
        Public Property LessThanOneMileFromWater() As Boolean
            Get
                Return m_LessThanOneMileFromWater
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_LessThanOneMileFromWater, value, "LessThanOneMileFromWater", True)
            End Set
        End Property
        <DataField("lessthan1milefromwater")>
        <DataMember(Name:="LessThanOneMileFromWater", EmitDefaultValue:=False)>
        Protected m_LessThanOneMileFromWater As Boolean

        ''' <summary>
        ''' <para>Gets or sets the FireControlDistrictId member.</para>
        ''' <para>Maps to db field firecontroldistrict_id of type: INTEGER.</para>
        ''' </summary>
        Public Property FireControlDistrictId() As Integer
            Get
                Return m_FireControlDistrictId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FireControlDistrictId, value, "FireControlDistrictId", True)
            End Set
        End Property
        <DataField("firecontroldistrict_id")>
        <DataMember(Name:="FireControlDistrictId", EmitDefaultValue:=False)>
        Protected m_FireControlDistrictId As Integer

        ''' <summary>
        ''' <para>Gets or sets the TaxMunicipalityId member.</para>
        ''' <para>Maps to db field taxmunicipality_id of type: INTEGER.</para>
        ''' </summary>
        Public Property TaxMunicipalityId() As Integer
            Get
                Return m_TaxMunicipalityId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TaxMunicipalityId, value, "TaxMunicipalityId", True)
            End Set
        End Property
        <DataField("taxmunicipality_id")>
        <DataMember(Name:="TaxMunicipalityId", EmitDefaultValue:=False)>
        Protected m_TaxMunicipalityId As Integer

        ''' <summary>
        ''' <para>Gets or sets the StatTerritory member.</para>
        ''' <para>Maps to db field stat_territory of type: VARCHAR.</para>
        ''' </summary>
        Public Property StatTerritory() As String
            Get
                Return m_StatTerritory
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StatTerritory, value, "StatTerritory", True)
            End Set
        End Property
        <DataField("stat_territory")>
        <DataMember(Name:="StatTerritory", EmitDefaultValue:=False)>
        Protected m_StatTerritory As String

        ''' <summary>
        ''' <para>Gets or sets the ClosedDate member.</para>
        ''' <para>Maps to db field closed_date of type: DATETIME.</para>
        ''' </summary>
        Public Property ClosedDate() As InsDateTime
            Get
                Return m_ClosedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ClosedDate, value, "ClosedDate", True)
            End Set
        End Property
        <DataField("closed_date")>
        <DataMember(Name:="ClosedDate", EmitDefaultValue:=False)>
        Protected m_ClosedDate As InsDateTime

        ''' <summary>
        ''' <para>Gets or sets the MobileHomeParkClosureReasonId member.</para>
        ''' <para>Maps to db field mobilehomeparkclosurereason_id of type: INTEGER.</para>
        ''' </summary>
        Public Property MobileHomeParkClosureReasonId() As Integer
            Get
                Return m_MobileHomeParkClosureReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MobileHomeParkClosureReasonId, value, "MobileHomeParkClosureReasonId", True)
            End Set
        End Property
        <DataField("mobilehomeparkclosurereason_id")>
        <DataMember(Name:="MobileHomeParkClosureReasonId", EmitDefaultValue:=False)>
        Protected m_MobileHomeParkClosureReasonId As Integer

#End Region

        ''' <summary>
        ''' <para>Gets or sets the DetailStatusCode member.</para>
        ''' <para>Maps to db field detailstatuscode_id of type: INTEGER.</para>
        ''' </summary>
        Public Property StatusCode() As Integer Implements IStatusCode.StatusCode
            Get
                ' This sits outside the Properties region but is mapped and serialized like the
                ' rest. Its wire name and db field are DetailStatusCode and detailstatuscode_id,
                ' not StatusCode.
                Return m_DetailStatusCode
            End Get
            Set(ByVal value As Integer)
                ' Passes "DetailStatusCode", which matches the DataMember name rather than the
                ' property name. Renaming StatusCode alone changes neither the wire name nor this
                ' string.
                SetFieldValue(m_DetailStatusCode, value, "DetailStatusCode", True)
            End Set
        End Property
        <DataField("detailstatuscode_id")>
        <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)>
        Protected m_DetailStatusCode As Integer

#Region "Serialization"
        ''' <summary>
        ''' Called by serializer before serializing; coerce empty strings and empty dates to null
        ''' </summary>
        ''' <remarks>This reduces a large amount of unnecessary empty attributes and nodes from appearing in the serialized xml</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Uses IsNullOrWhiteSpace, not IsNullOrEmpty. A ParkName of "   " is nulled and
            ' omitted here, and OnSerializedMethod then sets it to "". Whitespace-only text
            ' therefore does not survive a serialization, even on the sending instance.
            If String.IsNullOrWhiteSpace(m_ParkName) Then
                m_ParkName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AddressLine1) Then
                m_AddressLine1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AddressLine2) Then
                m_AddressLine2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_County) Then
                m_County = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PhoneNumber) Then
                m_PhoneNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StatTerritory) Then
                m_StatTerritory = Nothing
            End If
            ' Dates are changed in place with SetToNothing, and OnSerializedMethod reverses this
            ' with SetToEmpty. Both methods must name the same three date fields.
            If m_EffectiveDate.IsEmpty Then
                m_EffectiveDate.SetToNothing()
            End If
            If m_ExpirationDate.IsEmpty Then
                m_ExpirationDate.SetToNothing()
            End If
            If m_ClosedDate.IsEmpty Then
                m_ClosedDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Called at end of serialization to restore empty strings and Null date from JSON serialization prep
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' OnSerializingMethod changed this same instance. Without this pass the object would
            ' keep Nothing values after being sent. Every field nulled there must be listed here.
            ' City is in this list too, so it reads "" after any serialization even if it began as
            ' Nothing.
            If m_ParkName Is Nothing Then
                m_ParkName = String.Empty
            End If
            If m_AddressLine1 Is Nothing Then
                m_AddressLine1 = String.Empty
            End If
            If m_AddressLine2 Is Nothing Then
                m_AddressLine2 = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_PhoneNumber Is Nothing Then
                m_PhoneNumber = String.Empty
            End If
            If m_StatTerritory Is Nothing Then
                m_StatTerritory = String.Empty
            End If
            ' Only dates left in the Nothing state by OnSerializingMethod, or set that way by a
            ' caller, are turned back into empty dates.
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
            If m_ClosedDate.IsNothing Then
                m_ClosedDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Called at end of deserialization to restore empty strings and Null date from JSON serialization prep
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members omitted under EmitDefaultValue arrive as Nothing, and the constructor did
            ' not run. This pass gives deserialized objects the same "" and empty-date state as
            ' new ones. Keep this list identical to OnSerializedMethod.
            If m_ParkName Is Nothing Then
                m_ParkName = String.Empty
            End If
            If m_AddressLine1 Is Nothing Then
                m_AddressLine1 = String.Empty
            End If
            If m_AddressLine2 Is Nothing Then
                m_AddressLine2 = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_PhoneNumber Is Nothing Then
                m_PhoneNumber = String.Empty
            End If
            If m_StatTerritory Is Nothing Then
                m_StatTerritory = String.Empty
            End If
            ' A date sent in its Nothing state, and therefore omitted, comes back here as an empty
            ' date.
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
            If m_ClosedDate.IsNothing Then
                m_ClosedDate.SetToEmpty()
            End If
        End Sub
#End Region
    End Class
End Namespace
