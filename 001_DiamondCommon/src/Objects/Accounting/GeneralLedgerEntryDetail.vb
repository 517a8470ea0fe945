' Represents one ledger entry line as a data contract object. It holds a transaction date stored
' as text, CompanyStateLobId, bill method, agency, state, debit and credit account numbers, an
' amount and a UseSignFromValue flag. Every setter writes through the inherited SetFieldValue.
' Five string fields go through the serialization callbacks, which omit them when blank and
' restore String.Empty after a write or a read; the two account-number strings are not part of
' that cycle.
Imports System.Runtime.Serialization

Namespace Objects.Accounting

    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class GeneralLedgerEntryDetail
        Inherits InsObject


        ''' <summary>
        ''' TransactionDate is a String, not a DateTime, so no parsing or format is enforced here.
        ''' Whatever text is set is what gets serialized, and blank text is dropped.
        ''' </summary>
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> Protected m_TransactionDate As String = String.Empty
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Protected m_CompanyStateLobId As Integer
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> Protected m_BillMethodId As Integer
        <DataMember(Name:="BillMethodDscr", EmitDefaultValue:=False)> Protected m_BillMethodDscr As String
        ''' <summary>
        ''' Description, Subline, AgencyCode and BillMethodDscr have no initializer. They are
        ''' Nothing on a new instance until set, or until a serialization callback turns them into
        ''' String.Empty; only TransactionDate starts as String.Empty.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        <DataMember(Name:="Subline", EmitDefaultValue:=False)> Protected m_Subline As String
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Protected m_AgencyCode As String
        ''' <summary>
        ''' No callback touches DebitAccountNumber or CreditAccountNumber. An empty string is
        ''' written as an empty member, and a value missing from the input stays Nothing after
        ''' deserialization.
        ''' </summary>
        <DataMember(Name:="DebitAccountNumber", EmitDefaultValue:=False)> Protected m_DebitAccountNumber As String
        <DataMember(Name:="CreditAccountNumber", EmitDefaultValue:=False)> Protected m_CreditAccountNumber As String
        ''' <summary>
        ''' The flag is omitted when False, so a receiver cannot tell an explicit False from a
        ''' missing member; both read back as False.
        ''' </summary>
        <DataMember(Name:="UseSignFromValue", EmitDefaultValue:=False)> Protected m_UseSignFromValue As Boolean
        ''' <summary>
        ''' A StateId, AgencyId, BillMethodId or CompanyStateLobId of 0 is likewise omitted and
        ''' reads back as 0.
        ''' </summary>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Protected m_StateId As Integer

        Public Property TransactionDate() As String
            Get
                Return m_TransactionDate
            End Get
            Set(value As String)
                SetFieldValue(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property
        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property
        Public Property BillMethodDscr() As String
            Get
                Return m_BillMethodDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BillMethodDscr, value, "BillMethodDscr", True)
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property
        Public Property Subline() As String
            Get
                Return m_Subline
            End Get
            Set(value As String)
                SetFieldValue(m_Subline, value, "Subline", True)
            End Set
        End Property
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                ' Amount is stored exactly as given, negative values included. Nothing in this
                ' class applies UseSignFromValue to it.
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property
        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(value As String)
                SetFieldValue(m_AgencyCode, value, "AgencyCode", True)
            End Set
        End Property
        Public Property DebitAccountNumber() As String
            Get
                Return m_DebitAccountNumber
            End Get
            Set(value As String)
                SetFieldValue(m_DebitAccountNumber, value, "DebitAccountNumber", True)
            End Set
        End Property
        Public Property CreditAccountNumber() As String
            Get
                Return m_CreditAccountNumber
            End Get
            Set(value As String)
                SetFieldValue(m_CreditAccountNumber, value, "CreditAccountNumber", True)
            End Set
        End Property
        Public Property UseSignFromValue() As Boolean
            Get
                Return m_UseSignFromValue
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UseSignFromValue, value, "UseSignFromValue", True)
            End Set
        End Property
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property
        ''' <summary>
        ''' Runs before the write. Example: with TransactionDate " ", Subline "" and AgencyCode
        ''' "A1", the first two become Nothing and are omitted, while AgencyCode is written
        ''' unchanged.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_TransactionDate) Then
                Me.m_TransactionDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_BillMethodDscr) Then
                Me.m_BillMethodDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Subline) Then
                Me.m_Subline = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_AgencyCode) Then
                Me.m_AgencyCode = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty in the five fields after the write so the object can keep being
        ''' used. Any of them that was Nothing beforehand, such as a Subline that was never set,
        ''' also comes out as String.Empty.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_TransactionDate Is Nothing Then
                Me.m_TransactionDate = String.Empty
            End If
            If Me.m_BillMethodDscr Is Nothing Then
                Me.m_BillMethodDscr = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_Subline Is Nothing Then
                Me.m_Subline = String.Empty
            End If
            If Me.m_AgencyCode Is Nothing Then
                Me.m_AgencyCode = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Fills the same five fields with String.Empty when they were absent from the input.
        ''' Deserialization does not run the TransactionDate initializer, and the other four have
        ''' none.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_TransactionDate Is Nothing Then
                Me.m_TransactionDate = String.Empty
            End If
            If Me.m_BillMethodDscr Is Nothing Then
                Me.m_BillMethodDscr = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_Subline Is Nothing Then
                Me.m_Subline = String.Empty
            End If
            If Me.m_AgencyCode Is Nothing Then
                Me.m_AgencyCode = String.Empty
            End If
        End Sub
    End Class
End Namespace
