' Holds one reinsurance claim transaction row: its claim, claimant, feature and transaction
' numbers, plus its policy, coverage, treaty, category and payment values. Each column maps to a
' protected field through DataField. Each field is exposed through a property whose setter hands
' the write to the inherited SetFieldValue instead of assigning the field. The fields are also
' data contract members with EmitDefaultValue off, so zero numbers, default dates and Nothing
' strings are left out of the serialized form. Three serialization hooks make blank check number,
' payee and description Nothing before writing, then String.Empty again after writing or reading.
Imports Diamond.Common.Attributes

Namespace Objects.Reinsurance
    ''' <summary>
    ''' The Reinsurance Claim Transaction object brings together all transactions
    ''' to a feature on a coverage to the treaty.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "EOPReinsuranceClaimTransaction", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "claimtransaction_num")>
    Public Class ReinsuranceClaimTransaction : Inherits InsTableObject
        ''' <summary>
        ''' Reinsurance Claim Transaction object brings together all transactions detail.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' These four number fields name the same columns that the DataTable attribute lists after
        ''' the table name. With EmitDefaultValue off, a value of 0 is not written, and it reads
        ''' back as 0 because that is the Integer default.
        ''' </summary>
        <DataField("claimant_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        <DataField("claimtransaction_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer

        ''' <summary>
        ''' PolicyNumber starts as String.Empty through its initializer, but the serialization hooks
        ''' below do not handle it. A blank policy number is therefore written as an empty string
        ''' rather than omitted.
        ''' </summary>
        <DataField("policy_number", True)>
        <System.Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String = String.Empty

        <DataField("coveragecode_id", True)>
        <System.Runtime.Serialization.DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        ''' <summary>
        ''' Unlike PolicyNumber, this field has no initializer, so it is Nothing on a new object
        ''' until it is set or one of the serialization hooks runs.
        ''' </summary>
        <DataField("claimtransaction_check_number")>
        <System.Runtime.Serialization.DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
        Protected m_CheckNumber As String

        ''' <summary>
        ''' A date left at its default value, Date.MinValue, is omitted from the serialized form and
        ''' reads back as that same default.
        ''' </summary>
        <DataField("claimtransaction_date")>
        <System.Runtime.Serialization.DataMember(Name:="TransactionDate", EmitDefaultValue:=False)>
        Protected m_TransactionDate As Date

        ''' <summary>
        ''' An amount of 0 is omitted when serialized and reads back as 0, so in the stream a zero
        ''' amount and a missing amount look the same.
        ''' </summary>
        <DataField("claimtransaction_amt")>
        <System.Runtime.Serialization.DataMember(Name:="TransactionAmount", EmitDefaultValue:=False)>
        Protected m_TransactionAmount As Decimal

        <DataField("claimtransaction_payee")>
        <System.Runtime.Serialization.DataMember(Name:="Payee", EmitDefaultValue:=False)>
        Protected m_Payee As String

        <DataField("claimtransaction_dscr")>
        <System.Runtime.Serialization.DataMember(Name:="TransactionDescription", EmitDefaultValue:=False)>
        Protected m_TransactionDescription As String

        <DataField("claimtransactioncategory_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimTransactionCategoryId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionCategoryId As Integer

        ''' <summary>
        ''' IsPayment is held as an Integer rather than a Boolean. A value of 0 is not serialized,
        ''' and any non-zero value is written as it stands.
        ''' </summary>
        <DataField("is_payment")>
        <System.Runtime.Serialization.DataMember(Name:="IsPayment", EmitDefaultValue:=False)>
        Protected m_IsPayment As Integer

        <DataField("claimfinancialcategory_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimFinancialCategoryId", EmitDefaultValue:=False)>
        Protected m_ClaimFinancialCategoryId As Integer

        <DataField("reinsurancetreaty_id", True)>
        <System.Runtime.Serialization.DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)>
        Protected m_ReinsuranceTreatyId As Integer

        <DataField("companystatelob_id")>
        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' Each setter passes its own property name as a string, with True, to the
                ' inherited SetFieldValue. Every setter below repeats this pattern, so renaming a
                ' property means changing its string too to keep them matching.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(value As String)
                SetFieldValue(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

        Public Property TransactionDate As Date
            Get
                Return m_TransactionDate
            End Get
            Set(value As Date)
                SetFieldValue(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property

        Public Property TransactionAmount As Decimal
            Get
                Return m_TransactionAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_TransactionAmount, value, "TransactionAmount", True)
            End Set
        End Property

        Public Property Payee As String
            Get
                Return m_Payee
            End Get
            Set(value As String)
                SetFieldValue(m_Payee, value, "Payee", True)
            End Set
        End Property

        Public Property TransactionDescription As String
            Get
                Return m_TransactionDescription
            End Get
            Set(value As String)
                SetFieldValue(m_TransactionDescription, value, "TransactionDescription", True)
            End Set
        End Property

        Public Property ClaimTransactionCategoryId As Integer
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionCategoryId, value, "ClaimTransactionCategoryId", True)
            End Set
        End Property

        Public Property IsPayment As Integer
            Get
                Return m_IsPayment
            End Get
            Set(value As Integer)
                SetFieldValue(m_IsPayment, value, "IsPayment", True)
            End Set
        End Property

        Public Property ClaimFinancialCategoryId As Integer
            Get
                Return m_ClaimFinancialCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFinancialCategoryId, value, "ClaimFinancialCategoryId", True)
            End Set
        End Property

        Public Property ReinsuranceTreatyId As Integer
            Get
                Return m_ReinsuranceTreatyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReinsuranceTreatyId, value, "ReinsuranceTreatyId", True)
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'An empty string would only take more space, so blank values are not serialized.
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
            ' Whitespace-only values count as blank too. For example, a payee of three spaces
            ' becomes Nothing here and, after OnSerializedMethod runs, String.Empty, so the spaces
            ' are also gone from the object the caller keeps.
            If String.IsNullOrWhiteSpace(m_Payee) Then m_Payee = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionDescription) Then m_TransactionDescription = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the write completes and undoes the Nothing set by OnSerializingMethod, so the
        ''' caller's object holds String.Empty instead of Nothing. A non-blank value was never
        ''' changed and passes through untouched.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The fields are assigned directly rather than through the property setters, so
            ' SetFieldValue is not called for these restorations.
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_Payee Is Nothing Then m_Payee = String.Empty
            If m_TransactionDescription Is Nothing Then m_TransactionDescription = String.Empty
        End Sub

        ''' <summary>
        ''' On reading, an omitted string member stays Nothing, and the serializer runs neither
        ''' constructors nor field initializers. This hook therefore supplies String.Empty for the
        ''' three strings; other members keep whatever the stream held or their type default.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The Is Nothing check leaves a deserialized non-empty value alone and only fills the
            ' gap left when the member was omitted because it was blank at write time.
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_Payee Is Nothing Then m_Payee = String.Empty
            If m_TransactionDescription Is Nothing Then m_TransactionDescription = String.Empty
        End Sub

    End Class
End Namespace
