' Carries one queued receipt payment as a data-contract object, with payment details, policy and
' agency keys, and an owned Address and Name. Setters pass every change to the inherited
' SetFieldValue. The Children property adds Address and Name to the child collection it builds
' over the base one, using getter and setter delegates. Several members carry a DataMember but no
' DataField, so they have a wire name and no column name. The serializing, serialized and
' deserialized callbacks turn blank strings and an empty LockboxDate into null forms for writing,
' then put String.Empty and the empty date back on both sides.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects.Billing

    ''' <summary>
    ''' This class contains properties for a Receipt Queue object
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReceiptQueue
        Inherits InsObject
        ''' <summary>
        ''' The field initializers run only with this constructor. Deserialization skips both, so
        ''' OnDeserializedMethod supplies String.Empty for any string left Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

#Region "Data fields"
        ''' <summary>
        ''' Ten members have a DataMember but no DataField: PolicyNo, BillinglocationId, Address,
        ''' Status, AccountingBatchId, Name, PolicyImageNum, AccountingPayQueueId, LockboxDate and
        ''' CompanyId.
        ''' </summary>
        <DataMember(Name:="PolicyNo", EmitDefaultValue:=False)> _
        Protected m_Policyno As String = String.Empty

        <DataMember(Name:="BillinglocationId", EmitDefaultValue:=False)> _
        Protected m_BillinglocationId As Integer

        ''' <summary>
        ''' Address and Name are references that default to Nothing, and EmitDefaultValue:=False
        ''' omits a Nothing reference. The callbacks never touch them, so they can still be Nothing
        ''' after deserialization and readers need to check.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Address

        <DataField("creditcardaccount_num", True)> _
        <DataMember(Name:="CreditCardAccountNum", EmitDefaultValue:=False)> _
        Protected m_CreditcardaccountNum As String = String.Empty

        <DataField("check_num", True)> _
        <DataMember(Name:="CheckNum", EmitDefaultValue:=False)> _
        Protected m_CheckNum As String = String.Empty

        ''' <summary>
        ''' With EmitDefaultValue:=False an Amount of 0 is not written and reads back as 0, so a
        ''' zero receipt and a missing amount look the same once serialized.
        ''' </summary>
        <DataField("amount", True)> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        <DataField("state_id", True)> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        <DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As String = String.Empty

        <DataField("accountingagencyreceipts_id", True)> _
        <DataMember(Name:="AccountingAgencyReceiptsId", EmitDefaultValue:=False)> _
        Protected m_AccountingAgencyReceiptsId As Integer

        <DataField("agency_code", True)> _
        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
        Protected m_AgencyCode As String = String.Empty

        <DataField("name_id", True)> _
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer

        <DataField("creditcardtype_id", True)> _
        <DataMember(Name:="CreditCardTypeId", EmitDefaultValue:=False)> _
        Protected m_CreditCardTypeId As Integer

        <DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False)> _
        Protected m_AccountingBatchId As Integer

        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As Name

        <DataField("companystatelob_id", True)> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Integer

        <DataField("agency_id", True)> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer

        ''' <summary>
        ''' The card expiry is held as a string, not a date, so it goes through the
        ''' whitespace-to-Nothing handling in the callbacks rather than the InsDateTime handling.
        ''' </summary>
        <DataField("creditcardexpdate", True)> _
        <DataMember(Name:="CreditCardExpDate", EmitDefaultValue:=False)> _
        Protected m_CreditCardExpDate As String = String.Empty

        <DataMember(Name:="AccountingPayQueueId", EmitDefaultValue:=False)> _
        Protected m_AccountingPayQueueId As Integer

        ''' <summary>
        ''' LockboxDate is the only InsDateTime in this class and has no initializer. The callbacks
        ''' switch it between its IsEmpty and IsNothing states.
        ''' </summary>
        <DataMember(Name:="LockboxDate", EmitDefaultValue:=False)> _
        Protected m_LockboxDate As InsDateTime

        ''' <summary>
        ''' CheckDate has no initializer, so unlike the other strings a new object holds Nothing
        ''' here. For example, New ReceiptQueue gives CheckDate Is Nothing, and after that object is
        ''' serialized OnSerializedMethod leaves CheckDate = "". A deserialized object also gets
        ''' String.Empty when the member is absent.
        ''' </summary>
        <DataField("check_date", True)> _
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
        Protected m_CheckDate As String

        <DataField("lob_id", True)> _
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        <DataField("users_id", True)> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer

        <DataField("address_id", True)> _
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Integer

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' policy_id carries no second DataField argument, while every other DataField in this
        ''' class passes True.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("billingcashinsource_id", True)> _
        <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> _
        Protected m_BillingCashInSourceId As Integer

#End Region

#Region "Data properties"
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property PolicyNo() As String
            Get
                Return m_Policyno
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Policyno, value, "PolicyNo", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property BillingLocationId() As Integer
            Get
                Return m_BillinglocationId
            End Get
            Set(ByVal value As Integer)
                ' The name passed to SetFieldValue is BillingLocationId, matching the property.
                ' The DataMember wire name is BillinglocationId with a lowercase l, and serialized
                ' names are matched case-sensitively.
                SetFieldValue(m_BillinglocationId, value, "BillingLocationId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(ByVal value As Address)
                ' Only the Address setter passes False as the last SetFieldValue argument; Name
                ' and every other property pass True, so whatever that flag controls works
                ' differently for Address.
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CreditCardAccountNum() As String
            Get
                Return m_CreditcardaccountNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CreditcardaccountNum, value, "CreditCardAccountNum", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CheckNum() As String
            Get
                Return m_CheckNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CheckNum, value, "CheckNum", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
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
        ''' Gets or sets field value
        ''' </summary>
        Public Property Status() As String
            Get
                Return m_Status
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property AccountingAgencyReceiptsId() As Integer
            Get
                Return m_AccountingAgencyReceiptsId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AccountingAgencyReceiptsId, value, "AccountingAgencyReceiptsId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AgencyCode, value, "AgencyCode", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CreditCardTypeId() As Integer
            Get
                Return m_CreditCardTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CreditCardTypeId, value, "CreditCardTypeId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property AccountingBatchId() As Integer
            Get
                Return m_AccountingBatchId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AccountingBatchId, value, "AccountingBatchId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(ByVal value As Name)
                SetFieldValue(m_Name, value, "Name", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CreditCardExpDate() As String
            Get
                Return m_CreditCardExpDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CreditCardExpDate, value, "CreditCardExpDate", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property AccountingPayQueueId() As Integer
            Get
                Return m_AccountingPayQueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AccountingPayQueueId, value, "AccountingPayQueueId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property LockboxDate() As InsDateTime
            Get
                Return m_LockboxDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LockboxDate, value, "LockboxDate", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CheckDate() As String
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CheckDate, value, "CheckDate", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property BillingCashInSourceId() As Integer
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingCashInSourceId, value, "BillingCashInSourceId", True)
            End Set
        End Property

#End Region
        ''' <summary>
        ''' NonSerialized keeps this cache out of runtime serialization, and it has no DataMember. A
        ''' deserialized object therefore starts with Nothing here and rebuilds the collection the
        ''' first time Children is read.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of ReceiptQueue)
        ''' <summary>
        ''' Builds the collection lazily on first access, passing MyBase.Children to it and then
        ''' registering Address and Name by name. Later reads return the same instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ReceiptQueue)(MyBase.Children)
                    ' Each registration pairs a name with lambdas that read and assign the
                    ' property, so an assignment made through the collection goes through the
                    ' property setter and SetFieldValue, not straight to the field.
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    m_Children.Add(Of Name)("Name", Function(x) x.Name, Sub(x, y) x.Name = y)

                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Before writing, each blank or whitespace string becomes Nothing so
        ''' EmitDefaultValue:=False omits it. For example, CheckNum = " " is not sent, and after
        ''' OnSerializedMethod the object holds String.Empty, not the space. Address and Name are
        ''' left as they are.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Policyno) Then m_Policyno = Nothing
            If String.IsNullOrWhiteSpace(m_CreditcardaccountNum) Then m_CreditcardaccountNum = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNum) Then m_CheckNum = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing

            If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
            If String.IsNullOrWhiteSpace(m_CreditCardExpDate) Then m_CreditCardExpDate = Nothing
            If String.IsNullOrWhiteSpace(m_CheckDate) Then m_CheckDate = Nothing

            ' An empty LockboxDate is moved to its nothing state for the write, the same way the
            ' strings are.
            If m_LockboxDate.IsEmpty Then m_LockboxDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Restores the live object after writing: each Nothing string goes back to String.Empty
        ''' and a nothing LockboxDate goes back to empty. Serializing therefore leaves no lasting
        ''' change except collapsing whitespace to String.Empty and filling a Nothing CheckDate.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Policyno Is Nothing Then m_Policyno = String.Empty
            If m_CreditcardaccountNum Is Nothing Then m_CreditcardaccountNum = String.Empty
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty

            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_CreditCardExpDate Is Nothing Then m_CreditCardExpDate = String.Empty
            If m_CheckDate Is Nothing Then m_CheckDate = String.Empty

            If m_LockboxDate.IsNothing Then m_LockboxDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' On the incoming object, fields absent from the input are Nothing because the
        ''' initializers were skipped. This fills the same seven strings with String.Empty and sets
        ''' a nothing LockboxDate to empty, while Address, Name and the numeric fields keep whatever
        ''' was read or their default.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Policyno Is Nothing Then m_Policyno = String.Empty
            If m_CreditcardaccountNum Is Nothing Then m_CreditcardaccountNum = String.Empty
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty

            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_CreditCardExpDate Is Nothing Then m_CreditCardExpDate = String.Empty
            If m_CheckDate Is Nothing Then m_CheckDate = String.Empty

            If m_LockboxDate.IsNothing Then m_LockboxDate.SetToEmpty()

        End Sub
    End Class

End Namespace
