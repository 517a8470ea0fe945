Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
    ''' <summary>
    ''' One row of claim transaction activity. It carries the same four keys as
    ''' DigitalPaymentTransmission (ClaimControlId, ClaimantNum, ClaimFeatureNum,
    ''' ClaimTransactionNum). Like FinancialSummary, it has no DataLoader, DataTable or
    ''' serialization callbacks.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="TransactionActivity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class TransactionActivity
        Inherits InsObject

#Region "Private Variables"
        ''' <summary>
        ''' The four key fields are plain Integers that start at 0. Because EmitDefaultValue is
        ''' False, a key of 0 is left out of the serialized output and reads back as 0, so on the
        ''' wire 0 looks the same as a key that was never set.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' The column claimant_num and the contract name ClaimantNum are set separately. Renaming
        ''' the database column changes only the DataField string, and renaming the contract member
        ''' changes only the DataMember Name.
        ''' </summary>
        <DataField("claimant_num"), DataMember(name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        ''' <summary>
        ''' ClaimFeatureNum follows the same pattern: an Integer key from claimfeature_num that is
        ''' omitted from output when it is 0.
        ''' </summary>
        <DataField("claimfeature_num"), DataMember(name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer
        ''' <summary>
        ''' ClaimTransactionNum is the last of the four keys. Changing any key's DataMember Name
        ''' breaks readers that expect the current member name.
        ''' </summary>
        <DataField("claimtransaction_num"), DataMember(name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' TransactionStatus holds the raw claimtransactionstatus_id value, not a description. Its
        ''' contract member name drops the Id suffix, unlike ClaimPayTypeId and
        ''' ClaimPaymentFormTypeId below. A status of 0 is not written and reads back as 0.
        ''' </summary>
        <DataField("claimtransactionstatus_id"), DataMember([Name]:="TransactionStatus", EmitDefaultValue:=False)>
        Protected m_TransactionStatus As Integer
        ''' <summary>
        ''' Descriptions and names come from _dscr and _name columns as strings with no initializer,
        ''' so they are Nothing until loaded. With no callbacks, a Nothing or missing member stays
        ''' Nothing after reading rather than becoming String.Empty. An empty string is still
        ''' written.
        ''' </summary>
        <DataField("coverage_dscr"), DataMember(Name:="Coverage", EmitDefaultValue:=False)>
        Protected m_Coverage As String
        ''' <summary>
        ''' Claimant is the claimant_name text. It is stored and serialized apart from the numeric
        ''' ClaimantNum key, and nothing here keeps the two consistent.
        ''' </summary>
        <DataField("claimant_name"), DataMember(Name:="Claimant", EmitDefaultValue:=False)>
        Protected m_Claimant As String
        ''' <summary>
        ''' SubCoverage comes from subcoverage_dscr and drops the _dscr suffix in the contract, the
        ''' same way Coverage does.
        ''' </summary>
        <DataField("subcoverage_dscr"), DataMember(Name:="SubCoverage", EmitDefaultValue:=False)>
        Protected m_SubCoverage As String
        ''' <summary>
        ''' InsDateTime fields are serialized as they stand. There is no empty-to-nothing step here
        ''' as in DigitalPaymentTransmission, so whether an empty date is written depends on
        ''' InsDateTime itself.
        ''' </summary>
        <DataField("eff_date"), DataMember(Name:="Effective", EmitDefaultValue:=False)>
        Protected m_Effective As InsDateTime
        ''' <summary>
        ''' Category, Type and Tracking come from three _dscr columns. Each contract name drops the
        ''' suffix, so category_dscr is written as Category.
        ''' </summary>
        <DataField("category_dscr"), DataMember(Name:="Category", EmitDefaultValue:=False)>
        Protected m_Category As String
        ''' <summary>
        ''' The contract member is named Type. A client that binds by name must use that exact word,
        ''' even though the column is type_dscr.
        ''' </summary>
        <DataField("type_dscr"), DataMember(Name:="Type", EmitDefaultValue:=False)>
        Protected m_Type As String
        ''' <summary>
        ''' Tracking is a description string from tracking_dscr, not an id, so no lookup happens in
        ''' this class.
        ''' </summary>
        <DataField("tracking_dscr"), DataMember(Name:="Tracking", EmitDefaultValue:=False)>
        Protected m_Tracking As String
        ''' <summary>
        ''' Remark is free text from the remark column. This class applies no length or content
        ''' check before storing or serializing it.
        ''' </summary>
        <DataField("remark"), DataMember(Name:="Remark", EmitDefaultValue:=False)>
        Protected m_Remark As String
        ''' <summary>
        ''' Amount is Decimal. A zero amount is omitted from the output and reads back as 0.
        ''' </summary>
        <DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal
        ''' <summary>
        ''' The column user_name is written as User, not UserName, so clients must read the member
        ''' User.
        ''' </summary>
        <DataField("user_name"), DataMember(Name:="User", EmitDefaultValue:=False)>
        Protected m_User As String
        ''' <summary>
        ''' PayeeName maps payee_name directly. Like the other strings, it is omitted only when it
        ''' is Nothing.
        ''' </summary>
        <DataField("payee_name"), DataMember([Name]:="PayeeName", EmitDefaultValue:=False)>
        Protected m_PayeeName As String
        ''' <summary>
        ''' ClaimPayTypeId keeps its Id suffix in the contract, unlike TransactionStatus. A pay type
        ''' of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataField("claimpaytype_id"), DataMember(name:="ClaimPayTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayTypeId As Integer
        ''' <summary>
        ''' ClaimPaymentFormTypeId is also a raw Integer id. No description field for it exists in
        ''' this class.
        ''' </summary>
        <DataField("claimpaymentformtype_id"), DataMember(name:="ClaimPaymentFormTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPaymentFormTypeId As Integer
        ''' <summary>
        ''' CheckNum is a string, so leading zeros and any non-digit characters are kept exactly as
        ''' loaded.
        ''' </summary>
        <DataField("check_number"), DataMember(name:="CheckNum", EmitDefaultValue:=False)>
        Protected m_CheckNum As String
        ''' <summary>
        ''' Printed and Cleared map print_date and cleared_date, and their contract names drop the
        ''' word Date.
        ''' </summary>
        <DataField("print_date"), DataMember(Name:="Printed", EmitDefaultValue:=False)>
        Protected m_Printed As InsDateTime
        ''' <summary>
        ''' Cleared is serialized under the same InsDateTime rule as Effective and Printed.
        ''' </summary>
        <DataField("cleared_date"), DataMember(Name:="Cleared", EmitDefaultValue:=False)>
        Protected m_Cleared As InsDateTime
        ''' <summary>
        ''' ApprovedBy holds a name string from approvedby_name, not a user id.
        ''' </summary>
        <DataField("approvedby_name"), DataMember(Name:="ApprovedBy", EmitDefaultValue:=False)>
        Protected m_ApprovedBy As String
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Setters pass their own property name to SetFieldValue. Keep that string matching the
        ''' property when renaming.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                ' Every getter returns its backing field directly, with no conversion, default
                ' substitution or lazy load.
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                ' Every setter passes True as the fourth argument to SetFieldValue. Changing it
                ' for one property would make that property behave differently from all the
                ' others.
                SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                ' Reads return whatever the loader or the last setter stored. A row that was never
                ' loaded yields 0 here.
                Return m_ClaimantNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                ' Returns 0 until a feature number is loaded or set.
                Return m_ClaimFeatureNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClaimFeatureNum, Value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum() As Integer
            Get
                ' Returns 0 until a transaction number is loaded or set.
                Return m_ClaimTransactionNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClaimTransactionNum, Value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property TransactionStatus() As Integer
            Get
                ' The raw status id is returned as stored. Mapping it to text is left to callers.
                Return m_TransactionStatus
            End Get
            Set(Value As Integer)
                SetFieldValue(m_TransactionStatus, Value, "TransactionStatus", True)
            End Set
        End Property

        Public Property Coverage() As String
            Get
                ' Returns Nothing, not an empty string, when coverage_dscr was never loaded.
                Return m_Coverage
            End Get
            Set(Value As String)
                SetFieldValue(m_Coverage, Value, "Coverage", True)
            End Set
        End Property

        Public Property Claimant() As String
            Get
                Return m_Claimant
            End Get
            Set(Value As String)
                ' The name passed here, "Claimant", must stay identical to the property name. It
                ' is unrelated to the column name claimant_name.
                SetFieldValue(m_Claimant, Value, "Claimant", True)
            End Set
        End Property

        Public Property SubCoverage() As String
            Get
                Return m_SubCoverage
            End Get
            Set(Value As String)
                SetFieldValue(m_SubCoverage, Value, "SubCoverage", True)
            End Set
        End Property

        Public Property Effective() As InsDateTime
            Get
                ' The getter returns the stored InsDateTime as it is. Whether it is empty depends
                ' on InsDateTime itself.
                Return m_Effective
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_Effective, Value, "Effective", True)
            End Set
        End Property

        Public Property Category() As String
            Get
                Return m_Category
            End Get
            Set(Value As String)
                SetFieldValue(m_Category, Value, "Category", True)
            End Set
        End Property

        Public Property Type() As String
            Get
                ' Because Type is also a keyword-like name, keep the property name and the string
                ' passed to SetFieldValue spelled exactly alike.
                Return m_Type
            End Get
            Set(Value As String)
                SetFieldValue(m_Type, Value, "Type", True)
            End Set
        End Property

        Public Property Tracking() As String
            Get
                Return m_Tracking
            End Get
            Set(Value As String)
                SetFieldValue(m_Tracking, Value, "Tracking", True)
            End Set
        End Property

        Public Property Remark() As String
            Get
                Return m_Remark
            End Get
            Set(Value As String)
                SetFieldValue(m_Remark, Value, "Remark", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                ' Decimal keeps its scale, so a stored 12.50 reads back as 12.50, not 12.5.
                Return m_Amount
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_Amount, Value, "Amount", True)
            End Set
        End Property

        Public Property User() As String
            Get
                Return m_User
            End Get
            Set(Value As String)
                ' The setter string "User" matches the property name, not the column name
                ' user_name.
                SetFieldValue(m_User, Value, "User", True)
            End Set
        End Property

        Public Property PayeeName() As String
            Get
                Return m_PayeeName
            End Get
            Set(Value As String)
                SetFieldValue(m_PayeeName, Value, "PayeeName", True)
            End Set
        End Property

        Public Property ClaimPayTypeId() As Integer
            Get
                Return m_ClaimPayTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClaimPayTypeId, Value, "ClaimPayTypeId", True)
            End Set
        End Property

        Public Property ClaimPaymentFormTypeId() As Integer
            Get
                Return m_ClaimPaymentFormTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClaimPaymentFormTypeId, Value, "ClaimPaymentFormTypeId", True)
            End Set
        End Property

        Public Property CheckNum() As String
            Get
                Return m_CheckNum
            End Get
            Set(Value As String)
                ' The check number is passed through unchanged as text. For example, "000123"
                ' stays "000123".
                SetFieldValue(m_CheckNum, Value, "CheckNum", True)
            End Set
        End Property

        Public Property Printed() As InsDateTime
            Get
                Return m_Printed
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_Printed, Value, "Printed", True)
            End Set
        End Property

        Public Property Cleared() As InsDateTime
            Get
                Return m_Cleared
            End Get
            Set(Value As InsDateTime)
                ' Cleared is set through the same SetFieldValue call as every other field, with no
                ' check against the Printed date.
                SetFieldValue(m_Cleared, Value, "Cleared", True)
            End Set
        End Property

        Public Property ApprovedBy() As String
            Get
                Return m_ApprovedBy
            End Get
            Set(Value As String)
                ' ApprovedBy is the last field and is handled exactly like the other string
                ' properties.
                SetFieldValue(m_ApprovedBy, Value, "ApprovedBy", True)
            End Set
        End Property

#End Region
    End Class
End Namespace
