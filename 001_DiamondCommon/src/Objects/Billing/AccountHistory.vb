' Holds one billing-account history row as a serializable data-contract object, along with
' optional payroll-deduction details. The row covers transaction and effective dates, transaction
' type text and id, user, description, status, current policy, client, account number and a row
' key. The constructor and the three serialization callbacks keep the five string fields at
' String.Empty rather than Nothing outside of a write, unless a setter is handed Nothing. Strings
' start as String.Empty, are blanked to Nothing just before writing so that EmitDefaultValue False
' drops them, and are put back to String.Empty right after writing and after reading. The two
' InsDateTime fields follow the same pattern through IsEmpty/SetToNothing and
' IsNothing/SetToEmpty.
#Region "Usings"

Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

#End Region

Namespace Objects.Billing

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AccountHistory
        Inherits InsObject

#Region " Class Declarations "

        ''' <summary>
        ''' Each field pairs a DataField column name with a separate DataMember name, and the two
        ''' often differ, for example trandate and TranDate, or eff_date and EffDate. Both are
        ''' literal strings on the field, so renaming a property changes neither mapping.
        ''' </summary>
        <DataField("trandate", True), DataMember(Name:="TranDate", EmitDefaultValue:=False)> Protected m_TranDate As InsDateTime
        <DataField("eff_date", True), DataMember(Name:="EffDate", EmitDefaultValue:=False)> Protected m_EffDate As InsDateTime
        <DataField("billtranstype", True), DataMember(Name:="BillTransType", EmitDefaultValue:=False)> Protected m_BillTransType As String
        <DataField("user", True), DataMember(Name:="User", EmitDefaultValue:=False)> Protected m_User As String
        <DataField("dscr", True), DataMember(Name:="Dscr", EmitDefaultValue:=False)> Protected m_Dscr As String
        <DataField("status", True), DataMember(Name:="Status", EmitDefaultValue:=False)> Protected m_Status As String
        <DataField("current_policy", True), DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> Protected m_CurrentPolicy As String
        <DataField("client_id", True), DataMember(Name:="ClientId", EmitDefaultValue:=False)> Protected m_ClientId As Integer
        <DataField("account_num", True), DataMember(Name:="AccountNum", EmitDefaultValue:=False)> Protected m_AccountNum As Integer
        <DataField("billingtransactiontype_id", True), DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)> Protected m_BillingTransactionTypeId As Integer
        <DataField("rowkey", True), DataMember(Name:="RowKey", EmitDefaultValue:=False)> Protected m_RowKey As Integer

#End Region

#Region " Constructor "

        ''' <summary>
        ''' The five strings start at String.Empty so callers can use them without null checks. The
        ''' dates, integers and PayrollDeductionInfo keep their type defaults.
        ''' </summary>
        Public Sub New()
            m_BillTransType = String.Empty
            m_User = String.Empty
            m_Dscr = String.Empty
            m_Status = String.Empty
            m_CurrentPolicy = String.Empty
        End Sub

#End Region

#Region " Class Properties "

        Public Property TranDate As InsDateTime
            Get
                Return m_TranDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TranDate, value, "TranDate", True)
            End Set
        End Property

        Public Property EffDate As InsDateTime
            Get
                Return m_EffDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffDate, value, "EffDate", True)
            End Set
        End Property

        Public Property BillTransType As String
            Get
                Return m_BillTransType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BillTransType, value, "BillTransType", True)
            End Set
        End Property

        Public Property User As String
            Get
                Return m_User
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_User, value, "User", True)
            End Set
        End Property

        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Dscr, value, "Dscr", True)
            End Set
        End Property

        Public Property Status As String
            Get
                Return m_Status
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property

        Public Property CurrentPolicy As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CurrentPolicy, value, "CurrentPolicy", True)
            End Set
        End Property

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClientId, value, "ClientId", True)
            End Set
        End Property

        Public Property AccountNum As Integer
            Get
                Return m_AccountNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AccountNum, value, "AccountNum", True)
            End Set
        End Property

        Public Property BillingTransactionTypeId As Integer
            Get
                Return m_BillingTransactionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingTransactionTypeId, value, "BillingTransactionTypeId", True)
            End Set
        End Property

        Public Property RowKey As Integer
            Get
                Return m_RowKey
            End Get
            Set(ByVal value As Integer)
                ' RowKey is the one setter in this class that uses SetFieldValue2 instead of
                ' SetFieldValue, with the same argument pattern; keep that distinction if the
                ' setter is edited.
                SetFieldValue2(m_RowKey, value, "RowKey", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other members, this auto-property has no DataField column and no explicit
        ''' member name, so its contract name is the property name. It holds its default until
        ''' assigned and is omitted from output while it does.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property PayrollDeductionInfo As AccountHistoryPayrollDeductionInfo

#End Region

#Region "Serialization Events"

        ''' <summary>
        ''' Runs just before writing. Empty or whitespace-only strings become Nothing and empty
        ''' dates are switched by SetToNothing, so EmitDefaultValue False leaves them out of the
        ''' payload. A Dscr of "   " is therefore not written at all, and after OnSerializedMethod
        ''' it is held as String.Empty.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_BillTransType) Then m_BillTransType = Nothing
            If String.IsNullOrWhiteSpace(m_User) Then m_User = Nothing
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
            If m_TranDate.IsEmpty Then m_TranDate.SetToNothing()
            If m_EffDate.IsEmpty Then m_EffDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs right after writing and reverses OnSerializingMethod, putting String.Empty and
        ''' empty dates back so callers see the same values as before the write, apart from
        ''' whitespace-only strings, which are now empty. Without this step, serializing an object
        ''' would leave Nothing in these fields.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_BillTransType Is Nothing Then m_BillTransType = String.Empty
            If m_User Is Nothing Then m_User = String.Empty
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_TranDate.IsNothing Then m_TranDate.SetToEmpty()
            If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after reading. A data-contract serializer does not run New and does not fill in
        ''' omitted members, so any string left out of the payload arrives as Nothing. This step
        ''' restores String.Empty and empty dates to match a freshly constructed object.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_BillTransType Is Nothing Then m_BillTransType = String.Empty
            If m_User Is Nothing Then m_User = String.Empty
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_TranDate.IsNothing Then m_TranDate.SetToEmpty()
            If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
