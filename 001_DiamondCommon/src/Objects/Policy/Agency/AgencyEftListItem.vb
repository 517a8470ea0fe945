' Describes one EFT bank account entry for an agency: routing, account, bank and branch numbers,
' account and transaction type ids, and their descriptions. DataField attributes map each field to
' a column, and DataMember attributes set its serialized name. Properties return fields directly,
' and setters route through the inherited SetFieldValue helper with the property name. The three
' serialization callbacks null out blank strings before writing, so they are omitted, and replace
' Nothing with String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Policy.Agency

''' <summary>
''' The DataTable attribute names the EFTAccount table and lists eftaccount_id, which is the same
''' column that m_EftaccountId maps to through its DataField.
''' </summary>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "EFTAccount", "eftaccount_id", {"eftaccount_id"})>
Public Class AgencyEftListItem
    Inherits InsObject

#Region " variables "

    <DataField("eftaccount_id"), DataMember(Name:="EftAccountId", EmitDefaultValue:=False)> Protected m_EftaccountId As Integer
    ''' <summary>
    ''' Only the description columns in this class pass True as the second DataField argument. These
    ''' are efttrantype_dscr, banktype_dscr, dscr and eftaccountusagetype_dscr.
    ''' </summary>
    <DataField("efttrantype_dscr", True), DataMember(Name:="EftTranTypeDscr", EmitDefaultValue:=False)> Protected m_EfttrantypeDscr As String
    ''' <summary>
    ''' Routing and account numbers are kept as strings, so leading zeros survive storage and
    ''' serialization. No format or length check is made on them here.
    ''' </summary>
    <DataField("routing_number"), DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)> Protected m_RoutingNumber As String
    <DataField("banktype_dscr", True), DataMember(Name:="BankTypeDscr", EmitDefaultValue:=False)> Protected m_BanktypeDscr As String
    <DataField("account_number"), DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> Protected m_AccountNumber As String
    <DataField("bankaccounttype_id"), DataMember(Name:="BankAccountTypeID", EmitDefaultValue:=False)> Protected m_BankAccountTypeID As Integer
    <DataField("efttransactiontype_id"), DataMember(Name:="EFTTransactiontypeID", EmitDefaultValue:=False)> Protected m_EFTTransactiontypeID As Integer
    ''' <summary>
    ''' m_Dscr is Private while the other fields are Protected, so a derived class must go through
    ''' the Dscr property to change it.
    ''' </summary>
    <DataField("dscr", True), DataMember(Name:="Dscr", EmitDefaultValue:=False)> Private m_Dscr As String
    ''' <summary>
    ''' The usage type id is a Byte, so only values 0 to 255 fit. Because EmitDefaultValue is False,
    ''' a value of 0 is not written and reads back as 0.
    ''' </summary>
    <DataField("eftaccountusagetype_id"), DataMember(Name:="EFTAccountUsageTypeID", EmitDefaultValue:=False)> Protected m_EFTAccountUsageTypeID As Byte
    <DataField("eftaccountusagetype_dscr", True), DataMember(Name:="EFTAccountUsageTypeDscr", EmitDefaultValue:=False)> Protected m_EFTAccountUsageTypeDscr As String
    <DataField("bank_number"), DataMember(Name:="BankNumber", EmitDefaultValue:=False)> Protected m_BankNumber As String
    <DataField("branch_number"), DataMember(Name:="BranchNumber", EmitDefaultValue:=False)> Protected m_BranchNumber As String
#End Region

    Public Property EftAccountId As Integer
        Get
            Return m_EftaccountId
        End Get
        Set(value As Integer)
            ' All setters here call SetFieldValue with True as the last argument, matching the
            ' other InsObject-based classes in this namespace.
            SetFieldValue(Of Integer)(m_EftaccountId, value, "EftAccountId", True)
        End Set
    End Property

    Public Property EftTranTypeDscr As String
        Get
            Return m_EfttrantypeDscr
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_EfttrantypeDscr, value, "EftTranTypeDscr", True)
        End Set
    End Property

    Public Property RoutingNumber As String
        Get
            Return m_RoutingNumber
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_RoutingNumber, value, "RoutingNumber", True)
        End Set
    End Property

    Public Property BankTypeDscr As String
        Get
            Return m_BanktypeDscr
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_BanktypeDscr, value, "BankTypeDscr", True)
        End Set
    End Property

    Public Property AccountNumber As String
        Get
            Return m_AccountNumber
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_AccountNumber, value, "AccountNumber", True)
        End Set
    End Property

    Public Property BankAccountTypeID As Integer
        Get
            Return m_BankAccountTypeID
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_BankAccountTypeID, value, "BankAccountTypeID", True)
        End Set
    End Property

    Public Property EFTTransactiontypeID As Integer
        Get
            Return m_EFTTransactiontypeID
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_EFTTransactiontypeID, value, "EFTTransactiontypeID", True)
        End Set
    End Property

    Public Property Dscr As String
        Get
            Return m_Dscr
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Dscr, value, "Dscr", True)
        End Set
    End Property

    Public Property EFTAccountUsageTypeID As Byte
        Get
            Return m_EFTAccountUsageTypeID
        End Get
        Set(value As Byte)
            SetFieldValue(Of Byte)(m_EFTAccountUsageTypeID, value, "EFTAccountUsageTypeID", True)
        End Set
    End Property

    Public Property EFTAccountUsageTypeDscr As String
        Get
            Return m_EFTAccountUsageTypeDscr
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_EFTAccountUsageTypeDscr, value, "EFTAccountUsageTypeDscr", True)
        End Set
    End Property

    Public Property BankNumber As String
         Get
             Return m_BankNumber
         End Get
         Set(value As String)
            SetFieldValue(Of String)(m_BankNumber, value, "BankNumber", True)
         End Set
     End Property

    Public Property BranchNumber As String
        Get
            Return m_BranchNumber
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_BranchNumber, value, "BranchNumber", True)
        End Set
    End Property

#Region "Serialization"

    ''' <summary>
    ''' Before writing, sets each of the eight string fields to Nothing when it is Nothing, empty or
    ''' whitespace, so EmitDefaultValue:=False omits it. For example, an AccountNumber of " " is not
    ''' sent. The order of the statements does not matter because each field is handled on its own.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_EfttrantypeDscr) Then m_EfttrantypeDscr = Nothing
        If String.IsNullOrWhiteSpace(m_RoutingNumber) Then m_RoutingNumber = Nothing
        If String.IsNullOrWhiteSpace(m_BanktypeDscr) Then m_BanktypeDscr = Nothing
        If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
        If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        If String.IsNullOrWhiteSpace(m_EFTAccountUsageTypeDscr) Then m_EFTAccountUsageTypeDscr = Nothing
        If String.IsNullOrWhiteSpace(m_BranchNumber) Then m_BranchNumber = Nothing
        If String.IsNullOrWhiteSpace(m_BankNumber) Then m_BankNumber = Nothing
    End Sub

    ''' <summary>
    ''' After writing, restores Nothing to String.Empty so the object in memory keeps non-null
    ''' strings. A whitespace-only value becomes "", not its original text.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_EfttrantypeDscr Is Nothing Then m_EfttrantypeDscr = String.Empty
        If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
        If m_BanktypeDscr Is Nothing Then m_BanktypeDscr = String.Empty
        If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
        If m_Dscr Is Nothing Then m_Dscr = String.Empty
        If m_EFTAccountUsageTypeDscr Is Nothing Then m_EFTAccountUsageTypeDscr = String.Empty
        If m_BranchNumber Is Nothing Then m_BranchNumber = String.Empty
        If m_BankNumber Is Nothing Then m_BankNumber = String.Empty
    End Sub

    ''' <summary>
    ''' Fields missing from the incoming data are left as Nothing by the serializer. This sets them
    ''' to String.Empty, so property readers do not see Nothing after a read.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_EfttrantypeDscr Is Nothing Then m_EfttrantypeDscr = String.Empty
        If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
        If m_BanktypeDscr Is Nothing Then m_BanktypeDscr = String.Empty
        If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
        If m_Dscr Is Nothing Then m_Dscr = String.Empty
        If m_EFTAccountUsageTypeDscr Is Nothing Then m_EFTAccountUsageTypeDscr = String.Empty
        If m_BranchNumber Is Nothing Then m_BranchNumber = String.Empty
        If m_BankNumber Is Nothing Then m_BankNumber = String.Empty
    End Sub
#End Region

End Class
End Namespace
