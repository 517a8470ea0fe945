Imports System.Runtime.Serialization

Namespace Objects.Lookup.Advanced

    ''' <summary>
    ''' The <see cref="DetailResult"/> model class provides the basic result structure that the lookup can return as detailed information.
    ''' </summary>
    ''' <seealso href="../../../Common_Libraries/Objects/Lookup/Advanced/DetailResult_NET.htm">DetailResult Properties</seealso>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")>
    Public Class DetailResult
        Inherits InsObject

        ''' <summary>
        ''' The internal variable for holding the Agency Code
        ''' </summary>
        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
        Protected m_AgencyCode As [String]
        ''' <summary>
        ''' The internal variable for holding the Agency ID
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As [Int32]
        ''' <summary>
        ''' The internal variable for holding the Agency Name
        ''' </summary>
        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)>
        Protected m_AgencyName As [String]
        ''' <summary>
        ''' The internal variable for holding the Cancel Reason
        ''' </summary>
        <DataMember(Name:="CancelReason", EmitDefaultValue:=False)>
        Protected m_CancelReason As [String]
        ''' <summary>
        ''' The internal variable for holding the Current Balance amount.
        ''' </summary>
        <DataMember(Name:="CurrentBalance", EmitDefaultValue:=False)>
        Protected m_CurrentBalance As [Decimal]
        ''' <summary>
        ''' The internal variable for holding the Current Outstanding Amount.
        ''' </summary>
        <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)>
        Protected m_CurrentOutstandingAmount As [Decimal]
        ''' <summary>
        ''' The internal variable for holding the Effective Date
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime
        ''' <summary>
        ''' The internal variable for holding the Expiration Date
        ''' </summary>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime
        ''' <summary>
        ''' The internal variable for holding the First Effective Date
        ''' </summary>
        <DataMember(Name:="FirstEffectiveDate", EmitDefaultValue:=False)>
        Protected m_FirstEffectiveDate As InsDateTime
        ''' <summary>
        ''' The internal variable for holding the First Written Date
        ''' </summary>
        <DataMember(Name:="FirstWrittenDate", EmitDefaultValue:=False)>
        Protected m_FirstWrittenDate As InsDateTime
        ''' <summary>
        ''' The internal variable for holding whether or not the : is HasPendingCancel
        ''' </summary>
        <DataMember(Name:="HasPendingCancel", EmitDefaultValue:=False)>
        Protected m_HasPendingCancel As [Boolean]
        ''' <summary>
        ''' The internal variable for holding whether or not the : is IsCancel
        ''' </summary>
        <DataMember(Name:="IsCancel", EmitDefaultValue:=False)>
        Protected m_IsCancel As [Boolean]
        ''' <summary>
        ''' The internal variable for holding the LOB ID
        ''' </summary>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As [Int32]
        ''' <summary>
        ''' The internal variable for holding the LOB Name
        ''' </summary>
        <DataMember(Name:="LobName", EmitDefaultValue:=False)>
        Protected m_LobName As [String]
        ''' <summary>
        ''' The internal variable for holding the Policy Number
        ''' </summary>
        <DataMember(Name:="Policy", EmitDefaultValue:=False)>
        Protected m_Policy As [String]
        ''' <summary>
        ''' The internal variable for holding the Legacy Policy Number
        ''' </summary>
        <DataMember(Name:="LegacyPolicy", EmitDefaultValue:=False)>
        Protected m_LegacyPolicy As [String]
        ''' <summary>
        ''' The internal variable for holding the Policy ID
        ''' </summary>
        <Attributes.DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As [Int32]
        ''' <summary>
        ''' The internal variable for holding the Policy Holder's address
        ''' </summary>
        <DataMember(Name:="PolicyHolderAddress", EmitDefaultValue:=False)>
        Protected m_PolicyHolderAddress As String
        ''' <summary>
        ''' The internal variable for holding the Policy Holder's Last Name
        ''' </summary>
        <DataMember(Name:="PolicyHolderLastName", EmitDefaultValue:=False)>
        Protected m_PolicyHolderLastName As String
        ''' <summary>
        ''' The internal variable for holding the Policy Holder Names
        ''' </summary>
        <DataMember(Name:="PolicyHolderName", EmitDefaultValue:=False)>
        Protected m_PolicyHolderName As String
        ''' <summary>
        ''' The internal variable for holding the Policy Image Number
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As [Int32]
        ''' <summary>
        ''' The internal variable for holding the Policy Status
        ''' </summary>
        <DataMember(Name:="PolicyStatus", EmitDefaultValue:=False)>
        Protected m_PolicyStatus As String
        ''' <summary>
        ''' The internal variable for holding the Policy Status Code ID
        ''' </summary>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
        Protected m_PolicyStatusCodeId As Integer
        ''' <summary>
        ''' The Premium Amount unchanged by an endorsement
        ''' </summary>
        <DataMember(Name:="PremiumFullTerm", EmitDefaultValue:=False)>
        Protected m_PremiumFullTerm As [Decimal]
        ''' <summary>
        ''' The internal variable for holding Property Address
        ''' </summary>
        <DataMember(Name:="PropertyAddress", EmitDefaultValue:=False)>
        Protected m_PropertyAddress As String
        ''' <summary>
        ''' The internal variable for holding the Quote Number
        ''' </summary>
        <DataMember(Name:="Quote", EmitDefaultValue:=False)>
        Protected m_Quote As [String]
        ''' <summary>
        ''' The internal variable for holding the Received Date
        ''' </summary>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime
        ''' <summary>
        ''' The internal variable for holding the Transaction Effective Date
        ''' </summary>
        <DataMember(Name:="TransEffectiveDate", EmitDefaultValue:=False)>
        Protected m_TransEffectiveDate As InsDateTime
        ''' <summary>
        ''' The internal variable for holding the Transaction Expiration Date
        ''' </summary>
        <DataMember(Name:="TransExpirationDate", EmitDefaultValue:=False)>
        Protected m_TransExpirationDate As InsDateTime
        ''' <summary>
        ''' The internal variable for holding the Transaction User
        ''' </summary>
        <DataMember(Name:="TransUser", EmitDefaultValue:=False)>
        Protected m_TransUser As [String]
        ''' <summary>
        ''' The internal variable for holding the Transaction User ID
        ''' </summary>
        <DataMember(Name:="TransUserId", EmitDefaultValue:=False)>
        Protected m_TransUserId As [String]

#Region "Constructors"

        ''' <summary>
        ''' Creates a new instance of the <see cref="DetailResult" /> class.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

#Region "Serialization Handler"

        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text is set to Nothing here so that, with
            ' EmitDefaultValue:=False, the member is left out of the written payload instead of
            ' being sent as an empty element. Every string data member gets the same treatment. A
            ' new string member needs a matching line here and in both handlers below, or it will
            ' travel as an empty element and may arrive as Nothing.
            If String.IsNullOrWhiteSpace(Me.m_AgencyCode) Then
                Me.m_AgencyCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_AgencyName) Then
                Me.m_AgencyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_CancelReason) Then
                Me.m_CancelReason = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_LobName) Then
                Me.m_LobName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Policy) Then
                Me.m_Policy = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_LegacyPolicy) Then
                Me.m_LegacyPolicy = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyHolderAddress) Then
                Me.m_PolicyHolderAddress = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyHolderLastName) Then
                Me.m_PolicyHolderLastName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyHolderName) Then
                Me.m_PolicyHolderName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyStatus) Then
                Me.m_PolicyStatus = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PropertyAddress) Then
                Me.m_PropertyAddress = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Quote) Then
                Me.m_Quote = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_TransUser) Then
                Me.m_TransUser = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_TransUserId) Then
                Me.m_TransUserId = Nothing
            End If

            ' The InsDateTime fields get the same pairing through their own methods. An empty date
            ' is put in its nothing state before writing, and both handlers below switch a nothing
            ' date back to empty. The Int32, Decimal and Boolean members have no entry anywhere in
            ' these handlers and rely on EmitDefaultValue alone.
            If Me.m_EffectiveDate.IsEmpty Then
                Me.m_EffectiveDate.SetToNothing()
            End If
            If Me.m_ExpirationDate.IsEmpty Then
                Me.m_ExpirationDate.SetToNothing()
            End If
            If Me.m_FirstEffectiveDate.IsEmpty Then
                Me.m_FirstEffectiveDate.SetToNothing()
            End If
            If Me.m_FirstWrittenDate.IsEmpty Then
                Me.m_FirstWrittenDate.SetToNothing()
            End If
            If Me.m_ReceivedDate.IsEmpty Then
                Me.m_ReceivedDate.SetToNothing()
            End If
            If Me.m_TransEffectiveDate.IsEmpty Then
                Me.m_TransEffectiveDate.SetToNothing()
            End If
            If Me.m_TransExpirationDate.IsEmpty Then
                Me.m_TransExpirationDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs on the same instance once writing has finished, so the caller does not
            ' keep the Nothing values set just before writing. It also turns fields that were
            ' Nothing before writing, such as ones never assigned since New, into String.Empty, so
            ' serializing an object changes what those getters return. A whitespace-only value
            ' does not get its spaces back and comes out as String.Empty. If writing throws, this
            ' handler does not run and the blanked fields stay Nothing.
            If Me.m_AgencyCode Is Nothing Then
                Me.m_AgencyCode = String.Empty
            End If
            If Me.m_AgencyName Is Nothing Then
                Me.m_AgencyName = String.Empty
            End If
            If Me.m_CancelReason Is Nothing Then
                Me.m_CancelReason = String.Empty
            End If
            If Me.m_LobName Is Nothing Then
                Me.m_LobName = String.Empty
            End If
            If Me.m_Policy Is Nothing Then
                Me.m_Policy = String.Empty
            End If
            If Me.m_LegacyPolicy Is Nothing Then
                Me.m_LegacyPolicy = String.Empty
            End If
            If Me.m_PolicyHolderAddress Is Nothing Then
                Me.m_PolicyHolderAddress = String.Empty
            End If
            If Me.m_PolicyHolderLastName Is Nothing Then
                Me.m_PolicyHolderLastName = String.Empty
            End If
            If Me.m_PolicyHolderName Is Nothing Then
                Me.m_PolicyHolderName = String.Empty
            End If
            If Me.m_PolicyStatus Is Nothing Then
                Me.m_PolicyStatus = String.Empty
            End If
            If Me.m_PropertyAddress Is Nothing Then
                Me.m_PropertyAddress = String.Empty
            End If
            If Me.m_Quote Is Nothing Then
                Me.m_Quote = String.Empty
            End If
            If Me.m_TransUser Is Nothing Then
                Me.m_TransUser = String.Empty
            End If
            If Me.m_TransUserId Is Nothing Then
                Me.m_TransUserId = String.Empty
            End If

            ' Dates put in the nothing state just before writing, and any already in that state,
            ' are switched back to empty here, in step with the strings above.
            If Me.m_EffectiveDate.IsNothing Then
                Me.m_EffectiveDate.SetToEmpty()
            End If
            If Me.m_ExpirationDate.IsNothing Then
                Me.m_ExpirationDate.SetToEmpty()
            End If
            If Me.m_FirstEffectiveDate.IsNothing Then
                Me.m_FirstEffectiveDate.SetToEmpty()
            End If
            If Me.m_FirstWrittenDate.IsNothing Then
                Me.m_FirstWrittenDate.SetToEmpty()
            End If
            If Me.m_ReceivedDate.IsNothing Then
                Me.m_ReceivedDate.SetToEmpty()
            End If
            If Me.m_TransEffectiveDate.IsNothing Then
                Me.m_TransEffectiveDate.SetToEmpty()
            End If
            If Me.m_TransExpirationDate.IsNothing Then
                Me.m_TransExpirationDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The serializer creates the instance without running New or field initializers, so
            ' any string member left out of the payload arrives as Nothing. This turns each one
            ' back into String.Empty, so a received DetailResult never returns Nothing from its
            ' string properties. Text sent as empty and text left out of the payload read back the
            ' same.
            If Me.m_AgencyCode Is Nothing Then
                Me.m_AgencyCode = String.Empty
            End If
            If Me.m_AgencyName Is Nothing Then
                Me.m_AgencyName = String.Empty
            End If
            If Me.m_CancelReason Is Nothing Then
                Me.m_CancelReason = String.Empty
            End If
            If Me.m_LobName Is Nothing Then
                Me.m_LobName = String.Empty
            End If
            If Me.m_Policy Is Nothing Then
                Me.m_Policy = String.Empty
            End If
            If Me.m_LegacyPolicy Is Nothing Then
                Me.m_LegacyPolicy = String.Empty
            End If
            If Me.m_PolicyHolderAddress Is Nothing Then
                Me.m_PolicyHolderAddress = String.Empty
            End If
            If Me.m_PolicyHolderLastName Is Nothing Then
                Me.m_PolicyHolderLastName = String.Empty
            End If
            If Me.m_PolicyHolderName Is Nothing Then
                Me.m_PolicyHolderName = String.Empty
            End If
            If Me.m_PolicyStatus Is Nothing Then
                Me.m_PolicyStatus = String.Empty
            End If
            If Me.m_PropertyAddress Is Nothing Then
                Me.m_PropertyAddress = String.Empty
            End If
            If Me.m_Quote Is Nothing Then
                Me.m_Quote = String.Empty
            End If
            If Me.m_TransUser Is Nothing Then
                Me.m_TransUser = String.Empty
            End If
            If Me.m_TransUserId Is Nothing Then
                Me.m_TransUserId = String.Empty
            End If

            ' A date that was left out of the payload or sent in its nothing state is switched to
            ' empty. This matches the state an empty date had on the sending side before it was
            ' written.
            If Me.m_EffectiveDate.IsNothing Then
                Me.m_EffectiveDate.SetToEmpty()
            End If
            If Me.m_ExpirationDate.IsNothing Then
                Me.m_ExpirationDate.SetToEmpty()
            End If
            If Me.m_FirstEffectiveDate.IsNothing Then
                Me.m_FirstEffectiveDate.SetToEmpty()
            End If
            If Me.m_FirstWrittenDate.IsNothing Then
                Me.m_FirstWrittenDate.SetToEmpty()
            End If
            If Me.m_ReceivedDate.IsNothing Then
                Me.m_ReceivedDate.SetToEmpty()
            End If
            If Me.m_TransEffectiveDate.IsNothing Then
                Me.m_TransEffectiveDate.SetToEmpty()
            End If
            If Me.m_TransExpirationDate.IsNothing Then
                Me.m_TransExpirationDate.SetToEmpty()
            End If
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' The property for the Agency Code value
        ''' </summary>
        Public Property AgencyCode() As [String]
            Get
                ' A new instance returns Nothing here because New assigns no field. Only the
                ' serialization handlers turn Nothing into String.Empty, and the same holds for
                ' every string property in this class.
                Return Me.m_AgencyCode
            End Get
            Set(ByVal value As [String])
                ' The property name is passed as literal text, like in every setter here. Renaming
                ' the property does not update this string.
                SetFieldValue(Of String)(Me.m_AgencyCode, value, "AgencyCode", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Agency ID value
        ''' </summary>
        Public Property AgencyId() As [Int32]
            Get
                ' AgencyId has no handler entry, like the other Int32, Decimal and Boolean
                ' members. With EmitDefaultValue:=False, a value of 0 or False is left out of the
                ' payload and reads back as the same default. After transfer, zero and "not set"
                ' cannot be told apart.
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As [Int32])
                SetFieldValue(Of Int32)(Me.m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Agency Name value
        ''' </summary>
        Public Property AgencyName() As [String]
            Get
                Return Me.m_AgencyName
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_AgencyName, value, "AgencyName", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Cancel Reason value
        ''' </summary>
        Public Property CancelReason() As [String]
            Get
                Return Me.m_CancelReason
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_CancelReason, value, "CancelReason", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the current balance amount.
        ''' </summary>
        Public Property CurrentBalance() As [Decimal]
            Get
                ' A CurrentBalance of 0D is left out of the payload and reads back as 0D. A
                ' settled balance and an unassigned one look the same to the receiver.
                ' CurrentOutstandingAmount and PremiumFullTerm behave the same way.
                Return Me.m_CurrentBalance
            End Get
            Set(ByVal value As [Decimal])
                SetFieldValue(Of [Decimal])(Me.m_CurrentBalance, value, "CurrentBalance", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the current outstanding amount.
        ''' </summary>
        Public Property CurrentOutstandingAmount() As [Decimal]
            Get
                Return Me.m_CurrentOutstandingAmount
            End Get
            Set(ByVal value As [Decimal])
                SetFieldValue(Of [Decimal])(Me.m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Effective Date value
        ''' </summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Expiration Date value
        ''' </summary>
        Public Property ExpirationDate() As InsDateTime
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the First Effective Date value
        ''' </summary>
        Public Property FirstEffectiveDate() As InsDateTime
            Get
                Return Me.m_FirstEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_FirstEffectiveDate, value, "FirstEffectiveDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the First Written Date value
        ''' </summary>
        Public Property FirstWrittenDate() As InsDateTime
            Get
                Return Me.m_FirstWrittenDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_FirstWrittenDate, value, "FirstWrittenDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the HasPendingCancel value
        ''' </summary>
        Public Property HasPendingCancel() As [Boolean]
            Get
                ' False is left out of the payload and reads back as False. A result that is not
                ' pending cancel and one where the flag was never set arrive the same way, and
                ' IsCancel behaves alike.
                Return Me.m_HasPendingCancel
            End Get
            Set(ByVal value As [Boolean])
                SetFieldValue(Of [Boolean])(Me.m_HasPendingCancel, value, "HasPendingCancel", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the IsCancel value
        ''' </summary>
        Public Property IsCancel() As [Boolean]
            Get
                Return Me.m_IsCancel
            End Get
            Set(ByVal value As [Boolean])
                SetFieldValue(Of [Boolean])(Me.m_IsCancel, value, "IsCancel", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the LOB ID value
        ''' </summary>
        Public Property LobId() As [Int32]
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal value As [Int32])
                SetFieldValue(Of Int32)(Me.m_LobId, value, "LobId", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the LOB Name value
        ''' </summary>
        Public Property LobName() As [String]
            Get
                Return Me.m_LobName
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_LobName, value, "LobName", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Policy number value
        ''' </summary>
        Public Property Policy() As [String]
            Get
                Return Me.m_Policy
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_Policy, value, "Policy", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Legacy Policy number value
        ''' </summary>
        Public Property LegacyPolicy() As [String]
            Get
                Return Me.m_LegacyPolicy
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_LegacyPolicy, value, "LegacyPolicy", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Policy ID value
        ''' </summary>
        Public Property PolicyId() As [Int32]
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As [Int32])
                ' SetFieldValue(Of Integer) and the Int32 property type name the same type. The
                ' different spelling has no effect.
                SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
        ''' <summary>
        ''' The property that holds the Policy Holder's address
        ''' </summary>
        Public Property PolicyHolderAddress() As String
            Get
                Return Me.m_PolicyHolderAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PolicyHolderAddress, value, "PolicyHolderAddress", True)
            End Set
        End Property
        ''' <summary>
        ''' The property that holds the Policy Holder's Last Name
        ''' </summary>
        Public Property PolicyHolderLastName() As String
            Get
                Return Me.m_PolicyHolderLastName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PolicyHolderLastName, value, "PolicyHolderLastName", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Policy Holder Name(s) value
        ''' </summary>
        Public Property PolicyHolderName() As String
            Get
                Return Me.m_PolicyHolderName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PolicyHolderName, value, "PolicyHolderName", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Policy Image Number value
        ''' </summary>
        Public Property PolicyImageNum() As [Int32]
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As [Int32])
                SetFieldValue(Of Integer)(Me.m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Policy Status
        ''' </summary>
        Public Property PolicyStatus As String
            Get
                Return Me.m_PolicyStatus
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PolicyStatus, value, "PolicyStatus", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Policy Status Code Id
        ''' </summary>
        Public Property PolicyStatusCodeId As Integer
            Get
                Return Me.m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_PolicyStatusCodeId, value, "PolicyStatusCodeId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets the Premium Amount found in the Risk information unchanged by an endorsement
        ''' </summary>
        Public Property PremiumFullTerm() As [Decimal]
            Get
                Return Me.m_PremiumFullTerm
            End Get
            Set(ByVal value As [Decimal])
                SetFieldValue(Of [Decimal])(Me.m_PremiumFullTerm, value, "PremiumFullTerm", True)
            End Set
        End Property
        ''' <summary>
        ''' The property to define Property Address.
        ''' </summary>
        Public Property PropertyAddress() As String
            Get
                Return Me.m_PropertyAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PropertyAddress, value, "PropertyAddress", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Quote number value
        ''' </summary>
        Public Property Quote() As [String]
            Get
                Return Me.m_Quote
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_Quote, value, "Quote", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Received Date value
        ''' </summary>
        Public Property ReceivedDate() As InsDateTime
            Get
                Return Me.m_ReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Trans Effective Date value
        ''' </summary>
        Public Property TransEffectiveDate() As InsDateTime
            Get
                Return Me.m_TransEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_TransEffectiveDate, value, "TransEffectiveDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Trans Expiration Date value
        ''' </summary>
        Public Property TransExpirationDate() As InsDateTime
            Get
                Return Me.m_TransExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_TransExpirationDate, value, "TransExpirationDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Trans User value
        ''' </summary>
        Public Property TransUser() As [String]
            Get
                Return Me.m_TransUser
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_TransUser, value, "TransUser", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Trans User ID value
        ''' </summary>
        Public Property TransUserId() As [String]
            Get
                Return Me.m_TransUserId
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_TransUserId, value, "TransUserId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
