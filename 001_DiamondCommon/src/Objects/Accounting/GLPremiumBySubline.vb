Imports System.Runtime.Serialization

Namespace Objects.Accounting
    ''' <summary>
    ''' Written and unearned premium totals, month- and year-to-date, per company,
    ''' CompanyStateLobId, bill method and subline.
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class GLPremiumBySubline
        Inherits InsObject

        ''' <summary>
        ''' Kept as a String, so the class checks no date format. It is the only text field given a
        ''' starting value.
        ''' </summary>
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> Protected m_TransactionDate As String = String.Empty
        ''' <summary>
        ''' Any of the four totals that is 0 is left out of the output and reads back as 0.
        ''' </summary>
        <DataMember(Name:="MonthToDateWrittenTotal", EmitDefaultValue:=False)> Protected m_MonthToDateWrittenTotal As Decimal
        ''' <summary>
        ''' The written and unearned totals are independent fields. Nothing here derives one from
        ''' another or checks that a year-to-date figure covers its month-to-date one.
        ''' </summary>
        <DataMember(Name:="YearToDateWrittenTotal", EmitDefaultValue:=False)> Protected m_YearToDateWrittenTotal As Decimal
        <DataMember(Name:="MonthToDateUnearnedTotal", EmitDefaultValue:=False)> Protected m_MonthToDateUnearnedTotal As Decimal
        <DataMember(Name:="YearToDateUnearnedTotal", EmitDefaultValue:=False)> Protected m_YearToDateUnearnedTotal As Decimal
        ''' <summary>
        ''' The three Integer ids follow the same rule as the totals: a value of 0 is left out when
        ''' written and reads back as 0, so an id of 0 and a missing id look the same to the reader.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As Integer
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Protected m_CompanyStateLobId As Integer
        ''' <summary>
        ''' The id and BillMethodDscr are stored separately and never compared, so setting one does
        ''' not change the other.
        ''' </summary>
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> Protected m_BillMethodId As Integer
        ''' <summary>
        ''' BillMethodDscr and Subline start as Nothing, while TransactionDate starts as "". The
        ''' properties return Nothing until set or until one serialize or deserialize pass.
        ''' </summary>
        <DataMember(Name:="BillMethodDscr", EmitDefaultValue:=False)> Protected m_BillMethodDscr As String
        <DataMember(Name:="Subline", EmitDefaultValue:=False)> Protected m_Subline As String

        ''' <summary>
        ''' Each setter passes four things to the inherited SetFieldValue: its backing field, the
        ''' new value, a name equal to both the property and its DataMember name, and True. Renaming
        ''' a property without changing its string leaves the two names different.
        ''' </summary>
        Public Property TransactionDate() As String
            Get
                Return m_TransactionDate
            End Get
            Set(value As String)
                SetFieldValue(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property
        Public Property MonthToDateWrittenTotal() As Decimal
            Get
                Return m_MonthToDateWrittenTotal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MonthToDateWrittenTotal, value, "MonthToDateWrittenTotal", True)
            End Set
        End Property
        Public Property YearToDateWrittenTotal() As Decimal
            Get
                Return m_YearToDateWrittenTotal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_YearToDateWrittenTotal, value, "YearToDateWrittenTotal", True)
            End Set
        End Property
        Public Property MonthToDateUnearnedTotal() As Decimal
            Get
                Return m_MonthToDateUnearnedTotal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MonthToDateUnearnedTotal, value, "MonthToDateUnearnedTotal", True)
            End Set
        End Property
        Public Property YearToDateUnearnedTotal() As Decimal
            Get
                Return m_YearToDateUnearnedTotal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_YearToDateUnearnedTotal, value, "YearToDateUnearnedTotal", True)
            End Set
        End Property
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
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
        Public Property Subline() As String
            Get
                Return m_Subline
            End Get
            Set(value As String)
                SetFieldValue(m_Subline, value, "Subline", True)
            End Set
        End Property

        ''' <summary>
        ''' Whitespace-only text becomes Nothing so it is not written. A TransactionDate of " "
        ''' arrives as "".
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace is true for Nothing, "" and all-blank text, so all three become
            ' Nothing and EmitDefaultValue drops them. Text with content, such as " A ", is
            ' written unchanged, padding included.
            If String.IsNullOrWhiteSpace(Me.m_TransactionDate) Then
                Me.m_TransactionDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_BillMethodDscr) Then
                Me.m_BillMethodDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Subline) Then
                Me.m_Subline = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores "" on this instance once writing is done, so the three text properties do not
        ''' return Nothing afterwards.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            ' These changes are made on the instance being written, so this hook puts the fields
            ' back. A TransactionDate of " " before writing is "" afterwards, because it was set
            ' to Nothing and only Nothing is restored.
            If Me.m_TransactionDate Is Nothing Then
                Me.m_TransactionDate = String.Empty
            End If
            If Me.m_BillMethodDscr Is Nothing Then
                Me.m_BillMethodDscr = String.Empty
            End If
            If Me.m_Subline Is Nothing Then
                ' Each of the three checks stands alone, so a field holding real text keeps its
                ' value through the whole write.
                Me.m_Subline = String.Empty
            End If
        End Sub


        ''' <summary>
        ''' Initializers are skipped on deserialization, so left-out text would stay Nothing without
        ''' this.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The reader leaves Nothing in any text member absent from the input, which includes
            ' every blank value the writer dropped, and this sets it to "". After reading, none of
            ' the three text properties returns Nothing, while an omitted total or id stays 0.
            If Me.m_TransactionDate Is Nothing Then
                Me.m_TransactionDate = String.Empty
            End If
            If Me.m_BillMethodDscr Is Nothing Then
                Me.m_BillMethodDscr = String.Empty
            End If
            If Me.m_Subline Is Nothing Then
                Me.m_Subline = String.Empty
            End If
        End Sub
    End Class

End Namespace
