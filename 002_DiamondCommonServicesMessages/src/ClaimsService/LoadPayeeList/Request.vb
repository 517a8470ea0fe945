' Defines the LoadPayeeList messages: DataItem is one payee row, ResponseData holds a collection
' of those rows, and Request wraps a RequestData payload in a message contract. Each DataItem
' member is serialized under its DataMember name and also tagged with a lower-case DataField name.
' Every member uses EmitDefaultValue:=False, so zeros, False, default dates, zero-valued enums and
' Nothing strings are left out of the serialized output. The three DataItem callbacks work as a
' set around each write and read so that blank text is omitted on the wire and code holding a
' DataItem sees non-null strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadPayeeList
    ''' <summary>
    ''' Marked Serializable as well as DataContract, so the OnSerializing, OnSerialized and
    ''' OnDeserialized callbacks below run both for the data contract serializer and for
    ''' formatter-based serialization of the type.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class DataItem
        Inherits InsObject
        ''' <summary>
        ''' ClaimPayeeId, ClaimPayeeNum and ClaimPayeeVer are Integers. With EmitDefaultValue:=False
        ''' a value of 0 is not written, and an absent member reads back as 0, so a receiver cannot
        ''' tell an explicit 0 from a missing value.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeId")>
        <DataField("claimpayee_id")>
        Private m_ClaimPayeeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeNum")>
        <DataField("claimpayee_num")>
        Private m_ClaimPayeeNum As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeVer")>
        <DataField("claimpayee_ver")>
        Private m_ClaimPayeeVer As Integer
        <DataMember(EmitDefaultValue:=False, Name:="LatestVersion")>
        <DataField("latest_version")>
        Private m_LatestVersion As Integer
        <DataMember(EmitDefaultValue:=False, Name:="DisplayName")>
        <DataField("display_name")>
        Private m_DisplayName As String
        ''' <summary>
        ''' SortName is stored separately from DisplayName, and nothing in this class derives one
        ''' from the other, so whoever builds the row must fill both.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SortName")>
        <DataField("sort_name")>
        Private m_SortName As String
        <DataMember(EmitDefaultValue:=False, Name:="TaxNum")>
        <DataField("taxnum")>
        Private m_TaxNum As String
        ''' <summary>
        ''' TaxTypeId, and NameAddressSourceId further down, are typed as enums rather than Integer.
        ''' The enum member whose underlying value is 0 is the default, so it is omitted when
        ''' serialized and is what an absent member reads back as.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TaxTypeId")>
        <DataField("taxtype_id")>
        Private m_TaxTypeId As TaxType
        <DataMember(EmitDefaultValue:=False, Name:="HouseNum")>
        <DataField("house_num")>
        Private m_HouseNum As String
        <DataMember(EmitDefaultValue:=False, Name:="StreetName")>
        <DataField("street_name")>
        Private m_StreetName As String
        <DataMember(EmitDefaultValue:=False, Name:="AptNum")>
        <DataField("apt_num")>
        Private m_AptNum As String
        <DataMember(EmitDefaultValue:=False, Name:="Other")>
        <DataField("other")>
        Private m_Other As String
        <DataMember(EmitDefaultValue:=False, Name:="City")>
        <DataField("city")>
        Private m_City As String
        ''' <summary>
        ''' StateId and State are an Integer id and a String side by side. Each is serialized and
        ''' normalized on its own, and nothing here keeps the two consistent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StateId")>
        <DataField("state_id")>
        Private m_StateId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="State")>
        <DataField("state")>
        Private m_State As String
        <DataMember(EmitDefaultValue:=False, Name:="Zip")>
        <DataField("zip")>
        Private m_Zip As String
        <DataMember(EmitDefaultValue:=False, Name:="NameAddressSourceId")>
        <DataField("nameaddresssource_id")>
        Private m_NameAddressSourceId As NameAddressSource
        ''' <summary>
        ''' Vendor and Reportable hold YesNo enum values paired with DataField names ending in
        ''' _yesno_id. Unreconcile and BulkPay are plain Booleans whose False value is omitted on
        ''' the wire.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Vendor")>
        <DataField("vendor_yesno_id")>
        Private m_Vendor As YesNo
        <DataMember(EmitDefaultValue:=False, Name:="Unreconcile")>
        <DataField("unreconcile")>
        Private m_Unreconcile As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="Reportable")>
        <DataField("reportable_yesno_id")>
        Private m_Reportable As YesNo
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeSubTypeId")>
        <DataField("claimpayeesubtype_id")>
        Private m_ClaimPayeeSubTypeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeSubType")>
        <DataField("subtype")>
        Private m_ClaimPayeeSubType As String
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeStatusId")>
        <DataField("claimpayeestatus_id")>
        Private m_ClaimPayeeStatusId As Integer
        ''' <summary>
        ''' Staus is used as the serialized name as well as the field and property name. Renaming
        ''' any of them changes the contract that callers read and write.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Staus")>
        <DataField("status")>
        Private m_Staus As String
        ''' <summary>
        ''' Date members also use EmitDefaultValue:=False, so a Date left at its default value
        ''' (Date.MinValue) is not written and reads back as that same default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PayeeAddedDate")>
        <DataField("added_date")>
        Private m_PayeeAddedDate As Date
        <DataMember(EmitDefaultValue:=False, Name:="UpdatedDate")>
        <DataField("updated_date")>
        Private m_UpdatedDate As Date
        ''' <summary>
        ''' Several ids come paired with a text field: ClaimPayeeEntryTypeId/EntryType,
        ''' ClaimPayeeEntrySourceId/EntrySource, StatusChangeUserId/UserLogin and
        ''' ClaimPayeeChangeReasonId/ChangeReason. The Integer side is omitted when 0 and the String
        ''' side when blank, independently of each other.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeEntryTypeId")>
        <DataField("claimpayeeentrytype_id")>
        Private m_ClaimPayeeEntryTypeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="EntryType")>
        <DataField("entry_type")>
        Private m_EntryType As String
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeEntrySourceId")>
        <DataField("claimpayeeentrysource_id")>
        Private m_ClaimPayeeEntrySourceId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="EntrySource")>
        <DataField("entry_source")>
        Private m_EntrySource As String
        <DataMember(EmitDefaultValue:=False, Name:="StatusChangeDate")>
        <DataField("status_change_date")>
        Private m_StatusChangeDate As Date
        <DataMember(EmitDefaultValue:=False, Name:="StatusChangeUserId")>
        <DataField("status_change_user_id")>
        Private m_StatusChangeUserId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="UserLogin")>
        <DataField("user_login")>
        Private m_UserLogin As String
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeChangeReasonId")>
        <DataField("claimpayeechangereason_id")>
        Private m_ClaimPayeeChangeReasonId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ChangeReason")>
        <DataField("change_reason")>
        Private m_ChangeReason As String
        <DataMember(EmitDefaultValue:=False, Name:="BulkPay")>
        <DataField("bulk_pay")>
        Private m_BulkPay As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="POBox")>
        <DataField("pobox")>
        Private m_POBox As String
        ''' <summary>
        ''' DisplayAddress and NumVer carry DataMember but no DataField, unlike every other member
        ''' of DataItem, so they have no paired DataField name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DisplayAddress")>
        Private m_DisplayAddress As String
        <DataMember(EmitDefaultValue:=False, Name:="NumVer")>
        Private m_NumVer As String
        <DataMember(EmitDefaultValue:=False, Name:="EFTAccountId")>
        <DataField("eftaccount_id")>
        Private m_EFTAccountId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")>
        <DataField("claimant_num")>
        Private m_ClaimantNum As Integer

        ''' <summary>
        ''' The data contract serializer creates instances without calling this constructor.
        ''' Defaults for strings missing from incoming data therefore come from
        ''' OnDeserializedMethod, not from here.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Each property is a plain get/set over its m_ field, with no checks or trimming.
        ''' </summary>
        Property ClaimPayeeId() As Integer
            Get
                Return Me.m_ClaimPayeeId
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeId = value
            End Set
        End Property

        Property ClaimPayeeNum() As Integer
            Get
                Return Me.m_ClaimPayeeNum
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeNum = value
            End Set
        End Property

        Property ClaimPayeeVer() As Integer
            Get
                Return Me.m_ClaimPayeeVer
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeVer = value
            End Set
        End Property

        Property LatestVersion() As Integer
            Get
                Return Me.m_LatestVersion
            End Get
            Set(value As Integer)
                Me.m_LatestVersion = value
            End Set
        End Property

        ''' <summary>
        ''' A String set through this or any other String property is stored as given, including
        ''' Nothing or whitespace. Serializing the object later rewrites such values in place, as
        ''' described at OnSerializingMethod.
        ''' </summary>
        Property DisplayName() As String
            Get
                Return Me.m_DisplayName
            End Get
            Set(value As String)
                Me.m_DisplayName = value
            End Set
        End Property

        Property SortName() As String
            Get
                Return Me.m_SortName
            End Get
            Set(value As String)
                Me.m_SortName = value
            End Set
        End Property

        Property TaxNum() As String
            Get
                Return Me.m_TaxNum
            End Get
            Set(value As String)
                Me.m_TaxNum = value
            End Set
        End Property

        Property TaxTypeId() As TaxType
            Get
                Return Me.m_TaxTypeId
            End Get
            Set(value As TaxType)
                Me.m_TaxTypeId = value
            End Set
        End Property

        Property HouseNum() As String
            Get
                Return Me.m_HouseNum
            End Get
            Set(value As String)
                Me.m_HouseNum = value
            End Set
        End Property

        Property StreetName() As String
            Get
                Return Me.m_StreetName
            End Get
            Set(value As String)
                Me.m_StreetName = value
            End Set
        End Property

        Property AptNum() As String
            Get
                Return Me.m_AptNum
            End Get
            Set(value As String)
                Me.m_AptNum = value
            End Set
        End Property

        Property Other() As String
            Get
                Return Me.m_Other
            End Get
            Set(value As String)
                Me.m_Other = value
            End Set
        End Property

        Property City() As String
            Get
                Return Me.m_City
            End Get
            Set(value As String)
                Me.m_City = value
            End Set
        End Property

        Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(value As Integer)
                Me.m_StateId = value
            End Set
        End Property

        Property State() As String
            Get
                Return Me.m_State
            End Get
            Set(value As String)
                Me.m_State = value
            End Set
        End Property

        Property Zip() As String
            Get
                Return Me.m_Zip
            End Get
            Set(value As String)
                Me.m_Zip = value
            End Set
        End Property

        Property NameAddressSourceId() As NameAddressSource
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(value As NameAddressSource)
                Me.m_NameAddressSourceId = value
            End Set
        End Property

        Property Vendor() As YesNo
            Get
                Return Me.m_Vendor
            End Get
            Set(value As YesNo)
                Me.m_Vendor = value
            End Set
        End Property

        Property Unreconcile() As Boolean
            Get
                Return Me.m_Unreconcile
            End Get
            Set(value As Boolean)
                Me.m_Unreconcile = value
            End Set
        End Property

        Property Reportable() As YesNo
            Get
                Return Me.m_Reportable
            End Get
            Set(value As YesNo)
                Me.m_Reportable = value
            End Set
        End Property

        Property ClaimPayeeSubTypeId() As Integer
            Get
                Return Me.m_ClaimPayeeSubTypeId
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeSubTypeId = value
            End Set
        End Property

        Property ClaimPayeeSubType() As String
            Get
                Return Me.m_ClaimPayeeSubType
            End Get
            Set(value As String)
                Me.m_ClaimPayeeSubType = value
            End Set
        End Property

        Property ClaimPayeeStatusId() As Integer
            Get
                Return Me.m_ClaimPayeeStatusId
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeStatusId = value
            End Set
        End Property

        Property Staus() As String
            Get
                Return Me.m_Staus
            End Get
            Set(value As String)
                Me.m_Staus = value
            End Set
        End Property

        Property PayeeAddedDate() As Date
            Get
                Return Me.m_PayeeAddedDate
            End Get
            Set(value As Date)
                Me.m_PayeeAddedDate = value
            End Set
        End Property

        Property UpdatedDate() As Date
            Get
                Return Me.m_UpdatedDate
            End Get
            Set(value As Date)
                Me.m_UpdatedDate = value
            End Set
        End Property

        Property ClaimPayeeEntryTypeId() As Integer
            Get
                Return Me.m_ClaimPayeeEntryTypeId
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeEntryTypeId = value
            End Set
        End Property

        Property EntryType() As String
            Get
                Return Me.m_EntryType
            End Get
            Set(value As String)
                Me.m_EntryType = value
            End Set
        End Property

        Property ClaimPayeeEntrySourceId() As Integer
            Get
                Return Me.m_ClaimPayeeEntrySourceId
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeEntrySourceId = value
            End Set
        End Property

        Property EntrySource() As String
            Get
                Return Me.m_EntrySource
            End Get
            Set(value As String)
                Me.m_EntrySource = value
            End Set
        End Property

        Property StatusChangeDate() As Date
            Get
                Return Me.m_StatusChangeDate
            End Get
            Set(value As Date)
                Me.m_StatusChangeDate = value
            End Set
        End Property

        Property StatusChangeUserId() As Integer
            Get
                Return Me.m_StatusChangeUserId
            End Get
            Set(value As Integer)
                Me.m_StatusChangeUserId = value
            End Set
        End Property

        Property UserLogin() As String
            Get
                Return Me.m_UserLogin
            End Get
            Set(value As String)
                Me.m_UserLogin = value
            End Set
        End Property

        Property ClaimPayeeChangeReasonId() As Integer
            Get
                Return Me.m_ClaimPayeeChangeReasonId
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeChangeReasonId = value
            End Set
        End Property

        Property ChangeReason() As String
            Get
                Return Me.m_ChangeReason
            End Get
            Set(value As String)
                Me.m_ChangeReason = value
            End Set
        End Property

        Property BulkPay() As Boolean
            Get
                Return Me.m_BulkPay
            End Get
            Set(value As Boolean)
                Me.m_BulkPay = value
            End Set
        End Property

        Property POBox() As String
            Get
                Return Me.m_POBox
            End Get
            Set(value As String)
                Me.m_POBox = value
            End Set
        End Property

        Property DisplayAddress() As String
            Get
                Return Me.m_DisplayAddress
            End Get
            Set(value As String)
                Me.m_DisplayAddress = value
            End Set
        End Property

        Property NumVer() As String
            Get
                Return Me.m_NumVer
            End Get
            Set(value As String)
                Me.m_NumVer = value
            End Set
        End Property

        Property EFTAccountId() As Integer
            Get
                Return Me.m_EFTAccountId
            End Get
            Set(value As Integer)
                Me.m_EFTAccountId = value
            End Set
        End Property

        Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. A String field that is Nothing, empty or
        ''' whitespace-only is set to Nothing so that EmitDefaultValue:=False drops it; String.Empty
        ''' would otherwise be written as an empty element. For example, City = "   " becomes
        ''' Nothing and no City member appears in the output, while StreetName = " Main " is written
        ''' unchanged, spaces included.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The list covers every String field of DataItem. A new String member must be added
            ' here and to both callbacks below; otherwise it is written as an empty element when
            ' blank and can read back as Nothing.
            If String.IsNullOrWhiteSpace(Me.m_DisplayName) Then Me.m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_SortName) Then Me.m_SortName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_TaxNum) Then Me.m_TaxNum = Nothing
            If String.IsNullOrWhiteSpace(Me.m_HouseNum) Then Me.m_HouseNum = Nothing
            If String.IsNullOrWhiteSpace(Me.m_StreetName) Then Me.m_StreetName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AptNum) Then Me.m_AptNum = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Other) Then Me.m_Other = Nothing
            If String.IsNullOrWhiteSpace(Me.m_City) Then Me.m_City = Nothing
            If String.IsNullOrWhiteSpace(Me.m_State) Then Me.m_State = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Zip) Then Me.m_Zip = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ClaimPayeeSubType) Then Me.m_ClaimPayeeSubType = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Staus) Then Me.m_Staus = Nothing
            If String.IsNullOrWhiteSpace(Me.m_EntryType) Then Me.m_EntryType = Nothing
            If String.IsNullOrWhiteSpace(Me.m_EntrySource) Then Me.m_EntrySource = Nothing
            If String.IsNullOrWhiteSpace(Me.m_UserLogin) Then Me.m_UserLogin = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ChangeReason) Then Me.m_ChangeReason = Nothing
            If String.IsNullOrWhiteSpace(Me.m_POBox) Then Me.m_POBox = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DisplayAddress) Then Me.m_DisplayAddress = Nothing
            If String.IsNullOrWhiteSpace(Me.m_NumVer) Then Me.m_NumVer = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and puts String.Empty back wherever OnSerializingMethod left Nothing,
        ''' so the instance keeps non-null strings. The original text is not restored: a field that
        ''' held "   " before serialization holds "" afterward, and a field that was Nothing also
        ''' ends up as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_DisplayName Is Nothing Then Me.m_DisplayName = String.Empty
            If Me.m_SortName Is Nothing Then Me.m_SortName = String.Empty
            If Me.m_TaxNum Is Nothing Then Me.m_TaxNum = String.Empty
            If Me.m_HouseNum Is Nothing Then Me.m_HouseNum = String.Empty
            If Me.m_StreetName Is Nothing Then Me.m_StreetName = String.Empty
            If Me.m_AptNum Is Nothing Then Me.m_AptNum = String.Empty
            If Me.m_Other Is Nothing Then Me.m_Other = String.Empty
            If Me.m_City Is Nothing Then Me.m_City = String.Empty
            If Me.m_State Is Nothing Then Me.m_State = String.Empty
            If Me.m_Zip Is Nothing Then Me.m_Zip = String.Empty
            If Me.m_ClaimPayeeSubType Is Nothing Then Me.m_ClaimPayeeSubType = String.Empty
            If Me.m_Staus Is Nothing Then Me.m_Staus = String.Empty
            If Me.m_EntryType Is Nothing Then Me.m_EntryType = String.Empty
            If Me.m_EntrySource Is Nothing Then Me.m_EntrySource = String.Empty
            If Me.m_UserLogin Is Nothing Then Me.m_UserLogin = String.Empty
            If Me.m_ChangeReason Is Nothing Then Me.m_ChangeReason = String.Empty
            If Me.m_POBox Is Nothing Then Me.m_POBox = String.Empty
            If Me.m_DisplayAddress Is Nothing Then Me.m_DisplayAddress = String.Empty
            If Me.m_NumVer Is Nothing Then Me.m_NumVer = String.Empty
        End Sub
        ''' <summary>
        ''' Runs after reading. Members omitted from the incoming data leave their String fields at
        ''' Nothing because no constructor ran, so each such field is set to String.Empty. For
        ''' example, a payee received without POBox reads back with POBox = "". Whitespace-only text
        ''' that does arrive is kept as is, since this callback only tests for Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_DisplayName Is Nothing Then Me.m_DisplayName = String.Empty
            If Me.m_SortName Is Nothing Then Me.m_SortName = String.Empty
            If Me.m_TaxNum Is Nothing Then Me.m_TaxNum = String.Empty
            If Me.m_HouseNum Is Nothing Then Me.m_HouseNum = String.Empty
            If Me.m_StreetName Is Nothing Then Me.m_StreetName = String.Empty
            If Me.m_AptNum Is Nothing Then Me.m_AptNum = String.Empty
            If Me.m_Other Is Nothing Then Me.m_Other = String.Empty
            If Me.m_City Is Nothing Then Me.m_City = String.Empty
            If Me.m_State Is Nothing Then Me.m_State = String.Empty
            If Me.m_Zip Is Nothing Then Me.m_Zip = String.Empty
            If Me.m_ClaimPayeeSubType Is Nothing Then Me.m_ClaimPayeeSubType = String.Empty
            If Me.m_Staus Is Nothing Then Me.m_Staus = String.Empty
            If Me.m_EntryType Is Nothing Then Me.m_EntryType = String.Empty
            If Me.m_EntrySource Is Nothing Then Me.m_EntrySource = String.Empty
            If Me.m_UserLogin Is Nothing Then Me.m_UserLogin = String.Empty
            If Me.m_ChangeReason Is Nothing Then Me.m_ChangeReason = String.Empty
            If Me.m_POBox Is Nothing Then Me.m_POBox = String.Empty
            If Me.m_DisplayAddress Is Nothing Then Me.m_DisplayAddress = String.Empty
            If Me.m_NumVer Is Nothing Then Me.m_NumVer = String.Empty
        End Sub
    End Class
    ''' <summary>
    ''' KnownType(DataItem) lets the serializer accept DataItem objects inside the DataItems
    ''' collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Stays Nothing until it is first read through DataItems. While it is Nothing it is
        ''' omitted from the output. Once the getter has created it, even an empty collection is
        ''' written, because only Nothing counts as the default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DataItems")>
        Private m_DataItems As InsCollection(Of DataItem)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Creates the collection on first access, so callers never get Nothing and can add rows
        ''' directly, including on a reply that arrived without DataItems. The property is ReadOnly,
        ''' so callers can fill the collection but cannot replace the collection object.
        ''' </summary>
        ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                If Me.m_DataItems Is Nothing Then Me.m_DataItems = New InsCollection(Of DataItem)
                Return m_DataItems
            End Get
        End Property


        ''' <summary>
        ''' These callbacks are empty. A missing collection is handled by the DataItems getter
        ''' instead, so nothing is normalized around writing or reading the reply.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
    ''' <summary>
    ''' WrapperName sets the wrapper element of the message body to LoadPayeeList.Request. The
    ''' payload type is given by the RequestData type argument to RequestBase.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadPayeeList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub


    End Class
End Namespace
