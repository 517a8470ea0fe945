' Models the link from a claimant to a claim firm and one of its attorneys, keyed on claim control
' id, claimant number, firm id and attorney number. The link's own data (firm type, comments,
' start and end dates) is followed by many display-only values about the firm. Unlike the other
' classes shown, it inherits InsTableObject. Every setter passes through SetFieldValue with a
' property name. The serialization hooks form a paired cycle over Comments, StartDate and EndDate,
' switching blank values to a nothing form before writing and back to empty forms after writing
' and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimantFirm")> _
    <Attributes.DataTable("connection_company", "ClaimantClaimFirmLink", "", New String() {"claimcontrol_id", "claimant_num", "claimfirm_id", "claimattorney_num"})> _
    <Attributes.DataFieldMissing(New String() {"added_date"})> _
    <KnownType(GetType(ClaimantFirm))> _
    Public Class ClaimantFirm
        Inherits InsTableObject

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

#Region " Properties "

#Region " ClaimControlId "

        <Attributes.DataField("claimcontrol_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> _
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

#End Region

#Region " ClaimantNum "

        <Attributes.DataField("claimant_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")> _
        Protected m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

#End Region

#Region " ClaimFirmId "

        <Attributes.DataField("claimfirm_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimFirmId")> _
        Protected m_ClaimFirmId As Integer
        Public Property ClaimFirmId() As Integer
            Get
                Return m_ClaimFirmId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFirmId, value, "ClaimFirmId", True)
            End Set
        End Property

#End Region

#Region " ClaimAttorneyNum "

        ''' <summary>
        ''' This is the fourth key column. Two links between the same claimant and firm through
        ''' different attorneys differ only here.
        ''' </summary>
        <Attributes.DataField("claimattorney_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimAttorneyNum")> _
        Protected m_ClaimAttorneyNum As Integer
        Public Property ClaimAttorneyNum() As Integer
            Get
                Return m_ClaimAttorneyNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimAttorneyNum, value, "ClaimAttorneyNum", True)
            End Set
        End Property

#End Region

#Region " ClaimFirmTypeId "

        ''' <summary>
        ''' Although this is an id, it is not part of the key. Its DataField passes True as a second
        ''' argument, like the display-only fields further down.
        ''' </summary>
        <Attributes.DataField("claimfirmtype_id", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimFirmTypeId")> _
        Protected m_ClaimFirmTypeId As Integer
        Public Property ClaimFirmTypeId() As Integer
            Get
                Return m_ClaimFirmTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFirmTypeId, value, "ClaimFirmTypeId", True)
            End Set
        End Property

#End Region

#Region " Comments "

        ''' <summary>
        ''' Both the DataMember name and the name passed to SetFieldValue are lowercase "comments",
        ''' unlike every other property here. Renaming either changes the wire contract or what
        ''' SetFieldValue receives.
        ''' </summary>
        <Attributes.DataField("comments")> _
        <DataMember(EmitDefaultValue:=False, Name:="comments")> _
        Protected m_Comments As String
        Public Property Comments() As String
            Get
                Return m_Comments
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Comments, value, "comments", True)
            End Set
        End Property

#End Region

#Region " StartDate "

        ''' <summary>
        ''' When IsEmpty is True, this date is switched to its nothing state before serialization
        ''' and back to empty afterwards; see the hooks at the end.
        ''' </summary>
        <Attributes.DataField("start_date")> _
        <DataMember(EmitDefaultValue:=False, Name:="StartDate")> _
        Protected m_StartDate As InsDateTime
        Public Property StartDate() As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_StartDate, value, "StartDate", True)
            End Set
        End Property

#End Region

#Region " EndDate "

        ''' <summary>
        ''' EndDate is handled the same way as m_StartDate. Nothing here checks that EndDate falls
        ''' after StartDate.
        ''' </summary>
        <Attributes.DataField("end_date")> _
        <DataMember(EmitDefaultValue:=False, Name:="EndDate")> _
        Protected m_EndDate As InsDateTime
        Public Property EndDate() As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EndDate, value, "EndDate", True)
            End Set
        End Property

#End Region

#Region " Claim Firm Name "

        ''' <summary>
        ''' Display only: Name of the Claim firm
        ''' </summary>
        <Attributes.DataField("firm_name", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="FirmName")> _
        Protected m_FirmName As String
        ''' <summary>
        ''' Unlike the address fields, m_FirmName has no initializer, so a new object returns
        ''' Nothing here.
        ''' </summary>
        Public Property FirmName() As String
            Get
                Return m_FirmName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FirmName, value, "FirmName", True)
            End Set
        End Property

#End Region

#Region " Attorney Name "

        ''' <summary>
        ''' Display only: Name of the Claim Firm's Attorney
        ''' </summary>
        <Attributes.DataField("attorney_name", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="AttorneyName")> _
        Protected m_AttorneyName As String
        Public Property AttorneyName() As String
            Get
                Return m_AttorneyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AttorneyName, value, "AttorneyName", True)
            End Set
        End Property

#End Region

#Region " Address "

        ''' <summary>
        ''' Display only: House-Num portion of the address
        ''' </summary>
        <Attributes.DataField("house_num", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="HouseNum")> _
        Protected m_HouseNum As String = String.Empty
        ''' <summary>
        ''' The backing field starts as String.Empty, so a newly constructed object returns ""
        ''' rather than Nothing. With EmitDefaultValue:=False an empty string is still written,
        ''' because only Nothing is the default for String. DataContractSerializer does not run
        ''' field initializers when reading, so a missing member leaves Nothing, and
        ''' OnDeserializedMethod resets only Comments and the dates.
        ''' </summary>
        Public Property HouseNum() As String
            Get
                Return m_HouseNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_HouseNum, value, "HouseNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Display only: Street-Name portion of the address
        ''' </summary>
        <Attributes.DataField("street_name", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="StreetName")> _
        Protected m_StreetName As String = String.Empty
        Public Property StreetName() As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StreetName, value, "StreetName", True)
            End Set
        End Property

        ''' <summary>
        ''' Display only: Apt-Num portion of the address
        ''' </summary>
        <Attributes.DataField("apt_num", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="AptNum")> _
        Protected m_AptNum As String = String.Empty
        Public Property AptNum() As String
            Get
                Return m_AptNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AptNum, value, "AptNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Display only: Other portion of the address
        ''' </summary>
        <Attributes.DataField("other", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="Other")> _
        Protected m_Other As String = String.Empty
        Public Property Other() As String
            Get
                Return m_Other
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Other, value, "Other", True)
            End Set
        End Property

        ''' <summary>
        ''' Display only: City portion of the address
        ''' </summary>
        <Attributes.DataField("city", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="City")> _
        Protected m_City As String = String.Empty
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_City, value, "City", True)
            End Set
        End Property

        ''' <summary>
        ''' Display only: State portion of the address
        ''' </summary>
        <Attributes.DataField("state_id", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="StateId")> _
        Protected m_StateId As Integer
        ''' <summary>
        ''' Unlike its neighbours, this address part is an Integer id with no initializer. It starts
        ''' at 0, and EmitDefaultValue:=False drops 0 from the serialized output.
        ''' </summary>
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        ''' <summary>
        ''' Display only: ZIP portion of the address
        ''' </summary>
        <Attributes.DataField("zip", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="ZIP")> _
        Protected m_ZIP As String = String.Empty
        Public Property ZIP() As String
            Get
                Return m_ZIP
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ZIP, value, "ZIP", True)
            End Set
        End Property

        ''' <summary>
        ''' Display only: POBox portion of the address
        ''' </summary>
        <Attributes.DataField("pobox", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="POBox")> _
        Protected m_POBox As String = String.Empty
        Public Property POBox() As String
            Get
                Return m_POBox
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_POBox, value, "POBox", True)
            End Set
        End Property

        ''' <summary>
        ''' Display only: Composite display of the address
        ''' </summary>
        <Attributes.DataField("display_address", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="DisplayAddress")> _
        Protected m_DisplayAddress As String = String.Empty
        ''' <summary>
        ''' The value is stored as given from display_address. Nothing here rebuilds it from the
        ''' separate parts, so setting City does not change DisplayAddress.
        ''' </summary>
        Public Property DisplayAddress() As String
            Get
                Return m_DisplayAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DisplayAddress, value, "DisplayAddress", True)
            End Set
        End Property

#End Region

#Region " Phone Number "

        ''' <summary>
        ''' Display only: Phone-Number assigned to the Claim-Firm
        ''' </summary>
        <Attributes.DataField("firm_phone", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="PhoneNumber")> _
        Protected m_PhoneNumber As String
        ''' <summary>
        ''' The wire name is PhoneNumber but the column is firm_phone, so search for both names when
        ''' tracing the value.
        ''' </summary>
        Public Property PhoneNumber() As String
            Get
                Return m_PhoneNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PhoneNumber, value, "PhoneNumber", True)
            End Set
        End Property

#End Region

#Region " Email Address "

        ''' <summary>
        ''' Display only: Email-Address assigned to the Claim-Firm
        ''' </summary>
        <Attributes.DataField("firm_email", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="FirmEmail")> _
        Protected m_FirmEmail As String
        ''' <summary>
        ''' The wire name FirmEmail matches the property, while the column is firm_email.
        ''' </summary>
        Public Property FirmEmail() As String
            Get
                Return m_FirmEmail
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FirmEmail, value, "FirmEmail", True)
            End Set
        End Property

#End Region

#Region " Firm Features "

        ''' <summary>
        ''' Display only: List of Features assigned to the Claim-Firm
        ''' </summary>
        <Attributes.DataField("firm_features", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="FirmFeatures")> _
        Protected m_FirmFeatures As String
        ''' <summary>
        ''' The features are held as one string, and nothing in this class splits it into separate
        ''' features.
        ''' </summary>
        Public Property FirmFeatures() As String
            Get
                Return m_FirmFeatures
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FirmFeatures, value, "FirmFeatures", True)
            End Set
        End Property

#End Region

#End Region

#Region " Serialization Place Holders "

        ''' <summary>
        ''' This runs before writing. A Comments value that is Nothing, empty or whitespace becomes
        ''' Nothing, and each date whose IsEmpty is True is put into its nothing state. Other string
        ''' fields, including the address parts, are written unchanged.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Comments)) Then m_Comments = Nothing
            ' OnSerializedMethod converts these dates back after writing. The two hooks must stay
            ' paired, or the live object keeps the nothing state after it has been serialized.
            If (m_StartDate.IsEmpty()) Then m_StartDate.SetToNothing()
            If (m_EndDate.IsEmpty()) Then m_EndDate.SetToNothing()
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores the object after writing. A Comments value of three spaces comes back
            ' as String.Empty, not as the original spaces.
            If (m_Comments Is Nothing) Then m_Comments = String.Empty
            If (m_StartDate.IsNothing()) Then m_StartDate.SetToEmpty()
            If (m_EndDate.IsNothing()) Then m_EndDate.SetToEmpty()
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This covers payloads where these members were absent. Callers get String.Empty and
            ' empty dates instead of Nothing states, just as after serializing.
            If (m_Comments Is Nothing) Then m_Comments = String.Empty
            If (m_StartDate.IsNothing()) Then m_StartDate.SetToEmpty()
            If (m_EndDate.IsNothing()) Then m_EndDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
