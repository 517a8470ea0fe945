' Defines two serializable objects derived from InsObject. EftAccountPolicy links an EFT account
' to a policy and is mapped to a table keyed by the account and policy ids. EftFile holds the
' values for one EFT file entry and an optional EftGroup. Every property setter goes through the
' inherited SetFieldValue, passing the field name. Each class exposes its nested object through a
' Children collection that is built on first use. Around DataContract serialization,
' EftAccountPolicy turns its two blank strings into Nothing before writing. It turns Nothing back
' into an empty string after writing and after reading.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT

    ''' <summary>
    ''' The DataTable attribute lists two key columns, eftaccount_id and policy_id, which match the
    ''' DataField attributes on m_EftAccountId and m_PolicyId.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "EftAccountPolicyLink", Nothing, {"eftaccount_id", "policy_id"})>
    Public Class EftAccountPolicy
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub


        ''' <summary>
        ''' Only the id fields carry DataField columns, so the account object itself is serialized
        ''' as a data member but not mapped to a column. EmitDefaultValue False leaves it out of the
        ''' output while it is Nothing.
        ''' </summary>
        <DataMember(Name:="EftAccount", EmitDefaultValue:=False)>
        Private m_EftAccount As EftAccount
        ''' <summary>
        ''' This field is Protected, unlike the others, so a derived class can assign it directly
        ''' without going through SetFieldValue.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        Public Property EftAccount() As EftAccount
            Get
                ' The account is created lazily. ResetIsChanged is called on the new instance so
                ' that reading the property alone does not leave a changed placeholder. Once this
                ' runs, m_EftAccount is no longer Nothing, which changes what EftAccountId
                ' returns.
                If m_EftAccount Is Nothing Then
                    m_EftAccount = New EftAccount()
                    m_EftAccount.ResetIsChanged()
                End If
                Return m_EftAccount
            End Get
            Set(ByVal value As EftAccount)
                ' The last argument passed to SetFieldValue differs between setters: False here
                ' and for EFTGroup, True for PolicyId, and omitted for the rest. Keep each as it
                ' is when editing.
                SetFieldValue(Of EftAccount)(m_EftAccount, value, "EftAccount", False)
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property


        <DataField("eftaccount_id")>
        <DataMember(Name:="EftAccountId", EmitDefaultValue:=False)>
        Private m_EftAccountId As Integer

        Public Property EftAccountId() As Integer
            Get
                ' The id comes from the attached account whenever one exists; the stored field is
                ' used only while m_EftAccount is Nothing. For example, with m_EftAccountId = 42
                ' and no account loaded, this returns 42. After any read of the EftAccount
                ' property, it returns the new account's AccountId instead. The setter writes only
                ' m_EftAccountId, so setting it while an account is attached does not change what
                ' this getter returns.
                If m_EftAccount Is Nothing Then Return m_EftAccountId
                Return CType(m_EftAccount.AccountId, Integer)
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_EftAccountId, value, "EftAccountId")
            End Set
        End Property

        ''' <summary>
        ''' This field and the three string and Boolean fields after it are DataContract members
        ''' only. They have no DataField attribute, so they travel through serialization but are not
        ''' mapped to a table column.
        ''' </summary>
        <DataMember(Name:="BillingActivityType", EmitDefaultValue:=False)>
        Private m_BillingActivityType As Integer

        Public Property BillingActivityType() As Integer
            Get
                Return m_BillingActivityType
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_BillingActivityType, value, "BillingActivityType")
            End Set
        End Property


        <DataMember(Name:="PendingNBOrRenewal", EmitDefaultValue:=False)>
        Private m_PendingNBOrRenewal As Boolean

        ''' <summary>
        ''' To check the current activity is for New Bussiness or for Renewal
        ''' </summary>
        ''' <value>
        ''' Type - Boolean
        ''' </value>
        ''' <remarks></remarks>
        Public Property PendingNBOrRenewal() As Boolean
            Get
                Return m_PendingNBOrRenewal
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_PendingNBOrRenewal, value, "PendingNBOrRenewal")
            End Set
        End Property

        <DataMember(Name:="EFTFormName", EmitDefaultValue:=False)>
        Private m_EFTFormName As String

        Public Property EFTFormName() As String
            Get
                Return m_EFTFormName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_EFTFormName, value, "EFTFormName")
            End Set
        End Property

        <DataMember(Name:="FinancialInstitution", EmitDefaultValue:=False)>
        Private m_FinancialInstitution As String

        Public Property FinancialInstitution() As String
            Get
                Return m_FinancialInstitution
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FinancialInstitution, value, "FinancialInstitution")
            End Set
        End Property

        ''' <summary>
        ''' The wrapper is excluded from binary serialization and has no DataMember, so a
        ''' deserialized object rebuilds it on first access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of EftAccountPolicy)

        Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
            Get
                If m_Children Is Nothing Then
                    ' The collection wraps the base class's children and registers the account
                    ' under the name "EftAccount", with a getter and setter lambda. Because the
                    ' getter lambda goes through the property, reaching the child this way also
                    ' creates an empty account if none exists.
                    m_Children = New Children(Of EftAccountPolicy)(MyBase.Children)
                    m_Children.Add(Of EftAccount)("EftAccount", Function(x) x.EftAccount, Sub(x, y) x.EftAccount = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs before DataContract writes the object. Whitespace-only or empty strings become
        ''' Nothing so that EmitDefaultValue False omits them. For example, a form name of "  " is
        ''' not written at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_EFTFormName) Then
                m_EFTFormName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FinancialInstitution) Then
                m_FinancialInstitution = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back so the live object never holds Nothing. A
        ''' whitespace-only value is not restored: "  " comes back as an empty string.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_EFTFormName Is Nothing Then
                m_EFTFormName = String.Empty
            End If
            If m_FinancialInstitution Is Nothing Then
                m_FinancialInstitution = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members that were omitted on write arrive as Nothing. They are set to String.Empty so
        ''' readers of the deserialized object see empty strings, just as they do after serializing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_EFTFormName Is Nothing Then
                m_EFTFormName = String.Empty
            End If
            If m_FinancialInstitution Is Nothing Then
                m_FinancialInstitution = String.Empty
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Unlike EftAccountPolicy, this class has no DataContract or DataField attributes. Only binary
    ''' serialization applies, and it covers every field except m_Children.
    ''' </summary>
    <Serializable()>
    Public Class EftFile
        Inherits InsObject

        ''' <summary>
        ''' The constructor sets no defaults, so the string fields start as Nothing, the Decimal and
        ''' Integer fields as zero, and the flags as False.
        ''' </summary>
        Private m_ServiceClassCode As String
        Private m_TransactionCode As String
        Private m_RoutingNumber As String
        Private m_FederalTaxId As String
        Private m_BankName As String
        Private m_CompanyName As String
        Private m_Amount As Decimal
        Private m_SequenceNumber As Integer
        Private m_EntryHash As Decimal
        Private m_DebitAmount As Decimal
        Private m_CreditAmount As Decimal
        Private m_CreditCompanyRecord As Boolean
        Private m_UseAddendaFormat As Boolean
        Private m_UseNineFill As Boolean
        Private m_NumberOfRecords As Integer
        Private m_CompanyStateLobIDs As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ServiceClassCode() As String
            Get
                Return m_ServiceClassCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ServiceClassCode, value, "ServiceClassCode")
            End Set
        End Property

        Public Property TransactionCode() As String
            Get
                Return m_TransactionCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TransactionCode, value, "TransactionCode")
            End Set
        End Property

        Public Property RoutingNumber() As String
            Get
                Return m_RoutingNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_RoutingNumber, value, "RoutingNumber")
            End Set
        End Property

        Public Property FederalTaxId() As String
            Get
                Return m_FederalTaxId
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FederalTaxId, value, "FederalTaxId")
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return m_BankName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_BankName, value, "BankName")
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CompanyName, value, "CompanyName")
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount")
            End Set
        End Property

        Public Property SequenceNumber() As Integer
            Get
                Return m_SequenceNumber
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_SequenceNumber, value, "SequenceNumber")
            End Set
        End Property

        Public Property EntryHash() As Decimal
            Get
                Return m_EntryHash
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_EntryHash, value, "EntryHash")
            End Set
        End Property

        Public Property DebitAmount() As Decimal
            Get
                Return m_DebitAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_DebitAmount, value, "DebitAmount")
            End Set
        End Property

        Public Property CreditAmount() As Decimal
            Get
                Return m_CreditAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_CreditAmount, value, "CreditAmount")
            End Set
        End Property

        Public Property CreditCompanyRecord() As Boolean
            Get
                Return m_CreditCompanyRecord
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_CreditCompanyRecord, value, "CreditCompanyRecord")
            End Set
        End Property

        Public Property UseAddendaFormat() As Boolean
            Get
                Return m_UseAddendaFormat
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_UseAddendaFormat, value, "UseAddendaFormat")
            End Set
        End Property

        Public Property UseNineFill() As Boolean
            Get
                Return m_UseNineFill
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_UseNineFill, value, "UseNineFill")
            End Set
        End Property

        Public Property NumberOfRecords() As Integer
            Get
                Return m_NumberOfRecords
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_NumberOfRecords, value, "NumberOfRecords")
            End Set
        End Property

        Public Property CompanyStateLobIDs() As String
            Get
                Return m_CompanyStateLobIDs
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CompanyStateLobIDs, value, "CompanyStateLobIDs")
            End Set
        End Property

        ''' <summary>
        ''' Unlike EftAccount in EftAccountPolicy, the group is not created on read, so this getter
        ''' returns Nothing until a group is assigned.
        ''' </summary>
        Private m_EFTGroup As EftGroup
        Public Property EFTGroup() As EftGroup
            Get
                Return m_EFTGroup
            End Get
            Set(ByVal value As EftGroup)
                SetFieldValue(Of EftGroup)(m_EFTGroup, value, "EFTGroup", False)
            End Set
        End Property

        <NonSerialized()>
        Private m_Children As Children(Of EftFile)

        Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of EftFile)(MyBase.Children)
                    ' The group is registered as the only named child, "EFTGroup". Since the
                    ' property is not created lazily, the getter lambda can hand back Nothing and
                    ' callers must allow for that.
                    m_Children.Add(Of EftGroup)("EFTGroup", Function(x) x.EFTGroup, Sub(x, y) x.EFTGroup = y)
                End If
                Return m_Children
            End Get
        End Property
    End Class

End Namespace
