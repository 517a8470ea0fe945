' Payee holds one row of the ClaimPayee table, keyed by claimpayee_id: identifiers and version
' fields, tax and contact references, payment and reporting flags, six dates, and four child
' members (a legal name and collections of levies, W9 notices and digital payments). Getters
' return the protected fields, and setters hand the field, the new value and the property name to
' the inherited SetFieldValue, so every write takes one base-class path. Reference-typed members
' are created on first read, which lets the Children map give generic code live objects. Three
' DataContract callbacks run around each read and write to switch the dates between their empty
' and nothing forms.
#Region " Using "

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Common
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Imports Newtonsoft.Json

#End Region

Namespace Objects.Claims.Payee

    ''' <summary>
    ''' DataTable binds the class to the ClaimPayee table with claimpayee_id as key, and each
    ''' DataField below names one of its columns. Members with only a DataMember travel in the data
    ''' contract and have no column mapping here. KnownType registers Levy with the DataContract
    ''' serializer for this contract.
    ''' </summary>
    <Serializable(),
    DataContract(Name:="ClaimPayee", Namespace:="http://www.ralrolor.com/common/objects/1.0"),
    KnownType(GetType(Levy)),
    DataTable("connection_company", "ClaimPayee", "claimpayee_id", "claimpayee_id"),
    Entity("ClaimPayeeNameLink", "ClaimPayeeAddressLink", "ClaimPayeePhoneLink", "ClaimPayeeEmailLink", True)>
    Public Class Payee
        Inherits Entity

        ''' <summary>
        ''' The constructor does no work. Reference members stay Nothing until a getter or
        ''' OnSerializingMethod fills them.
        ''' </summary>
        Sub New()

        End Sub

#Region "Fields"

        ''' <summary>
        ''' Unlike the other scalar fields, the key is a reference type. The ClaimPayeeId getter
        ''' creates it on first read.
        ''' </summary>
        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As IdValue

        <DataField("claimpayee_num"), DataMember(Name:="ClaimPayeeNum", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeNum As Integer

        <DataField("claimpayee_ver"), DataMember(Name:="ClaimPayeeVer", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeVer As Integer

        <DataField("latest_version"), DataMember(Name:="LatestVersion", EmitDefaultValue:=False)>
        Protected m_LatestVersion As Boolean

        ''' <summary>
        ''' This is the only DataField in the class that passes a second True argument.
        ''' </summary>
        <DataField("taxnum", True), DataMember(Name:="TaxNumber", EmitDefaultValue:=False)>
        Protected m_TaxNumber As String

        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)>
        Protected m_NameId As Integer

        <DataField("address_id"), DataMember(Name:="AddressId", EmitDefaultValue:=False)>
        Protected m_AddressId As Integer

        <DataField("owner_name_id"), DataMember(Name:="OwnerNameId", EmitDefaultValue:=False)>
        Protected m_OwnerNameId As Integer

        <DataField("owner_address_id"), DataMember(Name:="OwnerAddressId", EmitDefaultValue:=False)>
        Protected m_OwnerAddressId As Integer

        <DataField("bulk_pay"), DataMember(Name:="BulkPay", EmitDefaultValue:=False)>
        Protected m_BulkPay As Boolean

        <DataField("claimpaycycle_id"), DataMember(Name:="ClaimPayCycleId", EmitDefaultValue:=False)>
        Protected m_ClaimPayCycleId As Integer

        <DataField("vendor_yesno_id"), DataMember(Name:="Vendor", EmitDefaultValue:=False)>
        Protected m_Vendor As YesNo

        <DataField("claimpayeebusinesstype_id"), DataMember(Name:="ClaimPayeeBusinessTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeBusinessTypeId As Integer

        <DataField("unreconcile"), DataMember(Name:="Unreconcile", EmitDefaultValue:=False)>
        Protected m_Unreconcile As Boolean

        <DataField("claimpayeesubtype_id"), DataMember(Name:="ClaimPayeeSubTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeSubTypeId As Integer

        <DataField("reportable_yesno_id"), DataMember(Name:="ReportableId", EmitDefaultValue:=False)>
        Protected m_ReportableId As YesNo

        <DataField("claimpayeestatus_id"), DataMember(Name:="ClaimPayeeStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeStatusId As Integer

        <DataField("claimpayeeentrytype_id"), DataMember(Name:="ClaimPayeeEntryTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeEntryTypeId As Integer

        ''' <summary>
        ''' There is no DataField on this member, so only the data contract carries the value. No
        ''' property in this class exposes it.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeEntrySourceId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeEntrySourceId As Integer

        <DataField("updated_date"), DataMember(Name:="UpdatedDate", EmitDefaultValue:=False)>
        Protected m_UpdatedDate As InsDateTime

        <DataField("status_change_date"), DataMember(Name:="StatusChangeDate", EmitDefaultValue:=False)>
        Protected m_StatusChangeDate As InsDateTime

        <DataField("status_change_user_id"), DataMember(Name:="StatusChangeUserId", EmitDefaultValue:=False)>
        Protected m_StatusChangeUserId As Integer

        <DataField("claimpayeechangereason_id"), DataMember(Name:="ClaimPayeeChangeReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeChangeReasonId As Integer

        <DataField("additionalinterestlist_id"), DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)>
        Protected m_AdditionalInterestListId As Integer

        ''' <summary>
        ''' LegalName and the three collections below have no DataField. They are reached as named
        ''' entries of the Children map, not as columns.
        ''' </summary>
        <DataMember(Name:="LegalName", EmitDefaultValue:=False)>
        Protected m_LegalName As LegalName

        <DataField("w9_date_received"), DataMember(Name:="W9DateReceived", EmitDefaultValue:=False)>
        Protected m_W9DateReceived As InsDateTime

        <DataField("w9_date_sent"), DataMember(Name:="W9DateSent", EmitDefaultValue:=False)>
        Protected m_W9DateSent As InsDateTime

        <DataField("bnotice_date_received"), DataMember(Name:="BNoticeDateReceived", EmitDefaultValue:=False)>
        Protected m_BNoticeDateReceived As InsDateTime

        <DataField("bnotice_date_sent"), DataMember(Name:="BNoticeDateSent", EmitDefaultValue:=False)>
        Protected m_BNoticeDateSent As InsDateTime

        <DataField("bnotice_block_payments"), DataMember(Name:="BNoticeBlockPayments", EmitDefaultValue:=False)>
        Protected m_BNoticeBlockPayments As Boolean

        <DataField("bnotice_block_payments_override"), DataMember(Name:="BNoticeBlockPaymentsOverride", EmitDefaultValue:=False)>
        Protected m_BNoticeBlockPaymentsOverride As Boolean

        ''' <summary>
        ''' With IsRequired True and EmitDefaultValue False, the DataContract serializer refuses to
        ''' write this member while it is Nothing. That is why OnSerializingMethod creates any
        ''' collection that is still missing before the write.
        ''' </summary>
        <DataMember(Name:="Levies", EmitDefaultValue:=False, IsRequired:=True)>
        Protected m_Levies As InsCollection(Of Levy)

        <DataMember(Name:="W9Notices", EmitDefaultValue:=False, IsRequired:=True)>
        Protected m_W9Notices As InsCollection(Of W9Notice)

        <DataField("eftaccount_id"), DataMember(Name:="EFTAccountId", EmitDefaultValue:=False)>
        Protected m_EFTAccountId As Integer

        <DataField("lock_for_ofac"), DataMember(Name:="LockForOFAC", EmitDefaultValue:=False)>
        Protected m_LockForOFAC As Boolean

        ''' <summary>
        ''' NonSerialized, and no DataMember, keep the child map out of both kinds of serialization.
        ''' After a read it is Nothing, and the Children getter builds it again on first use.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Payee)

        ''' <summary>
        ''' This follows the same required-collection rule as Levies and W9Notices, and
        ''' OnSerializingMethod fills it the same way.
        ''' </summary>
        <DataMember(Name:="DigitalPayments", EmitDefaultValue:=False, IsRequired:=True)>
        Protected m_DigitalPayments As InsCollection(Of DigitalPayment)

#End Region

#Region "Properties"

        ''' <summary>
        ''' The first read stores a new IdValue, so callers never get Nothing. The getter assigns
        ''' the field directly rather than through SetFieldValue.
        ''' </summary>
        Public Property ClaimPayeeId As IdValue
            Get
                If m_ClaimPayeeId Is Nothing Then
                    m_ClaimPayeeId = New IdValue
                End If
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As IdValue)
                ' Each scalar setter passes its own property name and True to SetFieldValue. The
                ' LegalName and collection setters further down pass False.
                SetFieldValue(Of IdValue)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property ClaimPayeeNum As Integer
            Get
                Return m_ClaimPayeeNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeNum, value, "ClaimPayeeNum", True)
            End Set
        End Property

        Public Property ClaimPayeeVer As Integer
            Get
                Return m_ClaimPayeeVer
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeVer, value, "ClaimPayeeVer", True)
            End Set
        End Property

        Public Property LatestVersion As Boolean
            Get
                Return m_LatestVersion
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_LatestVersion, value, "LatestVersion", True)
            End Set
        End Property

        Public Property TaxNumber As String
            Get
                Return m_TaxNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TaxNumber, value, "TaxNumber", True)
            End Set
        End Property

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AddressId, value, "AddressId", True)
            End Set
        End Property

        Public Property OwnerNameId As Integer
            Get
                Return m_OwnerNameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_OwnerNameId, value, "OwnerNameId", True)
            End Set
        End Property

        Public Property OwnerAddressId As Integer
            Get
                Return m_OwnerAddressId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_OwnerAddressId, value, "OwnerAddressId", True)
            End Set
        End Property

        Public Property BulkPay As Boolean
            Get
                Return m_BulkPay
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_BulkPay, value, "BulkPay", True)
            End Set
        End Property

        Public Property ClaimPayCycleId As Integer
            Get
                Return m_ClaimPayCycleId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayCycleId, value, "ClaimPayCycleId", True)
            End Set
        End Property

        Public Property Vendor As YesNo
            Get
                Return m_Vendor
            End Get
            Set(ByVal value As YesNo)
                SetFieldValue(Of YesNo)(m_Vendor, value, "Vendor", True)
            End Set
        End Property

        Public Property ClaimPayeeBusinessTypeId As Integer
            Get
                Return m_ClaimPayeeBusinessTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeBusinessTypeId, value, "ClaimPayeeBusinessTypeId", True)
            End Set
        End Property

        Public Property Unreconcile As Boolean
            Get
                Return m_Unreconcile
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Unreconcile, value, "Unreconcile", True)
            End Set
        End Property

        Public Property ClaimPayeeSubTypeId As Integer
            Get
                Return m_ClaimPayeeSubTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeSubTypeId, value, "ClaimPayeeSubTypeId", True)
            End Set
        End Property

        Public Property ReportableId As YesNo
            Get
                Return m_ReportableId
            End Get
            Set(ByVal value As YesNo)
                SetFieldValue(Of YesNo)(m_ReportableId, value, "ReportableId", True)
            End Set
        End Property

        Public Property ClaimPayeeStatusId As Integer
            Get
                Return m_ClaimPayeeStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeStatusId, value, "ClaimPayeeStatusId", True)
            End Set
        End Property

        Public Property ClaimPayeeEntryTypeId As Integer
            Get
                Return m_ClaimPayeeEntryTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeEntryTypeId, value, "ClaimPayeeEntryTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Date getters do not create a value on demand, unlike the key and the collections. They
        ''' return whatever the field holds, which after a DataContract read or write is the empty
        ''' form if it was empty or nothing before.
        ''' </summary>
        Public Property UpdatedDate As InsDateTime
            Get
                Return m_UpdatedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_UpdatedDate, value, "UpdatedDate", True)
            End Set
        End Property

        Public Property StatusChangeDate As InsDateTime
            Get
                Return m_StatusChangeDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_StatusChangeDate, value, "StatusChangeDate", True)
            End Set
        End Property

        Public Property StatusChangeUserId As Integer
            Get
                Return m_StatusChangeUserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StatusChangeUserId, value, "StatusChangeUserId", True)
            End Set
        End Property

        Public Property ClaimPayeeChangeReasonId As Integer
            Get
                Return m_ClaimPayeeChangeReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeChangeReasonId, value, "ClaimPayeeChangeReasonId", True)
            End Set
        End Property

        Public Property AdditionalInterestListId As Integer
            Get
                Return m_AdditionalInterestListId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AdditionalInterestListId, value, "AdditionalInterestListId", True)
            End Set
        End Property

        Public Property LegalName As LegalName
            Get
                ' Creating the legal name on first read means the LegalName entry in the Children
                ' map always yields an object.
                If m_LegalName Is Nothing Then
                    m_LegalName = New LegalName
                End If
                Return m_LegalName
            End Get
            Set(ByVal value As LegalName)
                ' If the stored value ends up Nothing, the next read replaces it with a fresh
                ' empty LegalName, not with Nothing.
                SetFieldValue(Of LegalName)(m_LegalName, value, "LegalName", False)
            End Set
        End Property

        Public Property W9DateReceived As InsDateTime
            Get
                Return m_W9DateReceived
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_W9DateReceived, value, "W9DateReceived", True)
            End Set
        End Property

        Public Property W9DateSent As InsDateTime
            Get
                Return m_W9DateSent
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_W9DateSent, value, "W9DateSent", True)
            End Set
        End Property

        Public Property BNoticeDateReceived As InsDateTime
            Get
                Return m_BNoticeDateReceived
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_BNoticeDateReceived, value, "BNoticeDateReceived", True)
            End Set
        End Property

        Public Property BNoticeDateSent As InsDateTime
            Get
                Return m_BNoticeDateSent
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_BNoticeDateSent, value, "BNoticeDateSent", True)
            End Set
        End Property

        Public Property BNoticeBlockPayments As Boolean
            Get
                Return m_BNoticeBlockPayments
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_BNoticeBlockPayments, value, "BNoticeBlockPayments", True)
            End Set
        End Property

        Public Property BNoticeBlockPaymentsOverride As Boolean
            Get
                Return m_BNoticeBlockPaymentsOverride
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_BNoticeBlockPaymentsOverride, value, "BNoticeBlockPaymentsOverride", True)
            End Set
        End Property

        ''' <summary>
        ''' Shadows hides any inherited member named Levies, so code that holds the object as an
        ''' Entity does not reach this accessor.
        ''' </summary>
        Public Shadows Property Levies As InsCollection(Of Levy)
            Get
                If m_Levies Is Nothing Then
                    ' Because the collection is created on read, items can be added through the
                    ' getter without setting the property first. Later reads return the same
                    ' instance.
                    m_Levies = New InsCollection(Of Levy)
                End If
                Return m_Levies
            End Get
            Set(ByVal value As InsCollection(Of Levy))
                SetFieldValue(Of InsCollection(Of Levy))(m_Levies, value, "Levies", False)
            End Set
        End Property

        Public Property W9Notices As InsCollection(Of W9Notice)
            Get
                If m_W9Notices Is Nothing Then
                    ' This uses the same lazy creation as Levies. Code that only reads W9Notices
                    ' still leaves a stored empty collection behind.
                    m_W9Notices = New InsCollection(Of W9Notice)
                End If
                Return m_W9Notices
            End Get
            Set(ByVal value As InsCollection(Of W9Notice))
                SetFieldValue(Of InsCollection(Of W9Notice))(m_W9Notices, value, "W9Notices", False)
            End Set
        End Property

        Public Property EFTAccountId As Integer
            Get
                Return m_EFTAccountId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_EFTAccountId, value, "EFTAccountId", True)
            End Set
        End Property

        Public Property LockForOFAC As Boolean
            Get
                Return m_LockForOFAC
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_LockForOFAC, value, "LockForOFAC", True)
            End Set
        End Property

#End Region

#Region "Collection"
        ''' <summary>
        ''' Collection of Digital Payments
        ''' </summary>
        Public Property DigitalPayments As InsCollection(Of DigitalPayment)
            Get
                ' The first read stores a new empty collection, and every later read returns that
                ' same instance until a setter replaces it.
                If m_DigitalPayments Is Nothing Then
                    m_DigitalPayments = New InsCollection(Of DigitalPayment)
                End If

                Return m_DigitalPayments
            End Get
            Set(value As InsCollection(Of DigitalPayment))
                ' Like the other collection setters, this passes False to SetFieldValue where the
                ' scalar setters pass True.
                SetFieldValue(Of InsCollection(Of DigitalPayment))(m_DigitalPayments, value, "DigitalPayments", False)
            End Set
        End Property
#End Region

#Region "Children"

        ''' <summary>
        ''' The map is built once per instance and cached. It starts from the base class's Children
        ''' and adds four named entries whose lambdas read and assign through this class's
        ''' properties.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Wrapping MyBase.Children keeps whatever entries the base class defines, so
                    ' the four below are added on top of them.
                    m_Children = New Children(Of Payee)(MyBase.Children)
                    ' Each getter lambda calls a lazy property, so asking the map for any of these
                    ' four entries creates the member when it is missing. Each setter lambda
                    ' assigns through the property, so it goes through SetFieldValue.
                    m_Children.Add("LegalName", Function(x) x.LegalName, Sub(x, y) x.LegalName = y)
                    m_Children.Add("Levies", Function(x) x.Levies, Sub(x, y) x.Levies = y)
                    m_Children.Add("W9Notices", Function(x) x.W9Notices, Sub(x, y) x.W9Notices = y)
                    ' A new child member must be added here as well as given a field and property.
                    ' Otherwise code that walks Children will not see it.
                    m_Children.Add("DigitalPayments", Function(x) x.DigitalPayments, Sub(x, y) x.DigitalPayments = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' DataContract calls this just before a write. Besides filling the required collections,
        ''' it turns each of the six dates that is in the empty form into the nothing form. Any date
        ''' field added to the class has to appear in all three callbacks, or it will hold a
        ''' different form from the others after a read or write.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Required collections are written as empty elements when they were never read.
            If m_Levies Is Nothing Then m_Levies = New InsCollection(Of Levy)
            If m_W9Notices Is Nothing Then m_W9Notices = New InsCollection(Of W9Notice)
            If m_DigitalPayments Is Nothing Then m_DigitalPayments = New InsCollection(Of DigitalPayment)
            ' For example, if W9DateSent holds the empty form, it is switched to nothing here,
            ' written that way, and switched back to empty by OnSerializedMethod.
            If m_UpdatedDate.IsEmpty() Then
                m_UpdatedDate.SetToNothing()
            End If
            If m_StatusChangeDate.IsEmpty() Then
                m_StatusChangeDate.SetToNothing()
            End If
            If m_W9DateReceived.IsEmpty() Then
                m_W9DateReceived.SetToNothing()
            End If
            If m_W9DateSent.IsEmpty() Then
                m_W9DateSent.SetToNothing()
            End If
            If m_BNoticeDateReceived.IsEmpty() Then
                m_BNoticeDateReceived.SetToNothing()
            End If
            If m_BNoticeDateSent.IsEmpty() Then
                m_BNoticeDateSent.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' This runs after the write finishes and reverses OnSerializingMethod for the same six
        ''' dates, so the object leaves a write with its empty dates intact. A date that was already
        ''' nothing before the write also comes out empty, so the conversion is not a pure round
        ''' trip.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' The check is on IsNothing, not on whether this callback changed the value. Every
            ' date in the nothing form is turned into the empty form, whatever its form before the
            ' write.
            If m_UpdatedDate.IsNothing() Then
                m_UpdatedDate.SetToEmpty()
            End If
            If m_StatusChangeDate.IsNothing() Then
                m_StatusChangeDate.SetToEmpty()
            End If
            If m_W9DateReceived.IsNothing() Then
                m_W9DateReceived.SetToEmpty()
            End If
            If m_W9DateSent.IsNothing() Then
                m_W9DateSent.SetToEmpty()
            End If
            If m_BNoticeDateReceived.IsNothing() Then
                m_BNoticeDateReceived.SetToEmpty()
            End If
            If m_BNoticeDateSent.IsNothing() Then
                m_BNoticeDateSent.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' This runs after a DataContract read. Any of the six dates left in the nothing form
        ''' becomes empty, which matches the state OnSerializedMethod leaves, so code sees one
        ''' representation after either a read or a write.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The collections are not filled here. If they arrive as Nothing, the lazy getters
            ' create them on first read instead.
            If m_UpdatedDate.IsNothing() Then
                m_UpdatedDate.SetToEmpty()
            End If
            If m_StatusChangeDate.IsNothing() Then
                m_StatusChangeDate.SetToEmpty()
            End If
            If m_W9DateReceived.IsNothing() Then
                m_W9DateReceived.SetToEmpty()
            End If
            If m_W9DateSent.IsNothing() Then
                m_W9DateSent.SetToEmpty()
            End If
            If m_BNoticeDateReceived.IsNothing() Then
                m_BNoticeDateReceived.SetToEmpty()
            End If
            If m_BNoticeDateSent.IsNothing() Then
                m_BNoticeDateSent.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

End Namespace
