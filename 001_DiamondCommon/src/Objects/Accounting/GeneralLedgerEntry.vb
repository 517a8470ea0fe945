' Describes one general ledger posting line as a data contract. It holds a reference, a
' transaction date kept as text, an account number, an amount, a policy number, a description, a
' company, a reverse flag and several transaction code strings. It carries DataMember names only,
' with no DataField column attributes. Setters route through InsObject's SetFieldValue with the
' property name and True. The three callbacks apply one rule to every string field: blank values
' become Nothing before writing so EmitDefaultValue:=False drops them, and Nothing becomes
' String.Empty after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Accounting
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class GeneralLedgerEntry
        Inherits InsObject
#Region " Constructor "
        ''' <summary>
        ''' Only five of the ten string fields are seeded here. TransactionSource,
        ''' TransactionSundry, TransactionSuspense, TransactionDescription and AllocationCode start
        ''' as Nothing and become String.Empty only once a serialization callback has run.
        ''' </summary>
        Public Sub New()
            m_Reference = String.Empty
            ' TransactionDate is a String, so this class does no date parsing or checking. It
            ' carries whatever text the caller sets.
            m_TransactionDate = String.Empty
            m_AccountNumber = String.Empty
            m_PolicyNumber = String.Empty
            m_Description = String.Empty
        End Sub
#End Region

#Region "Public Properties"
        <DataMember(Name:="Reference", EmitDefaultValue:=False)> _
       Protected m_Reference As String

        Public Property Reference() As String
            Get
                Return m_Reference
            End Get
            Set(ByVal value As String)
                ' Setters pass the property name as a string literal, which must be edited by hand
                ' if the property is renamed.
                SetFieldValue(Of String)(m_Reference, value, "Reference", True)
            End Set
        End Property

        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> _
        Protected m_TransactionDate As String

        Public Property TransactionDate() As String
            Get
                Return m_TransactionDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property

        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> _
        Protected m_AccountNumber As String

        Public Property AccountNumber() As String
            Get
                Return m_AccountNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue:=False, an Amount of 0 is omitted from the output and reads back
        ''' as 0. A zero posting and a missing amount therefore look the same to the receiver; the
        ''' same holds for a zero CompanyId.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
            End Set
        End Property

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Int32

        Public Property CompanyId() As Int32
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Reverse is written only when True. A False value is left out and defaults to False on
        ''' read.
        ''' </summary>
        <DataMember(Name:="Reverse", EmitDefaultValue:=False)> _
        Protected m_Reverse As Boolean

        Public Property Reverse() As Boolean
            Get
                Return m_Reverse
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Reverse, value, "Reverse", True)
            End Set
        End Property

        <DataMember(Name:="TransactionSource", EmitDefaultValue:=False)> _
        Protected m_TransactionSource As String

        Public Property TransactionSource() As String
            Get
                Return m_TransactionSource
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TransactionSource, value, "TransactionSource", True)
            End Set
        End Property

        <DataMember(Name:="TransactionSundry", EmitDefaultValue:=False)> _
        Protected m_TransactionSundry As String

        Public Property TransactionSundry() As String
            Get
                Return m_TransactionSundry
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TransactionSundry, value, "TransactionSundry", True)
            End Set
        End Property

        <DataMember(Name:="TransactionSuspense", EmitDefaultValue:=False)> _
        Protected m_TransactionSuspense As String

        Public Property TransactionSuspense() As String
            Get
                Return m_TransactionSuspense
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TransactionSuspense, value, "TransactionSuspense", True)
            End Set
        End Property

        <DataMember(Name:="TransactionDescription", EmitDefaultValue:=False)>
        Protected m_TransactionDescription As String
        Public Property TransactionDescription() As String
            Get
                Return m_TransactionDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TransactionDescription, value, "TransactionDescription", True)
            End Set
        End Property

        <DataMember(Name:="AllocationCode", EmitDefaultValue:=False)>
        Protected m_AllocationCode As String
        Public Property AllocationCode() As String
            Get
                Return m_AllocationCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AllocationCode, value, "AllocationCode", True)
            End Set
        End Property

#End Region

#Region " Serialization Handlers "
        ''' <summary>
        ''' Runs before writing and sets each of the ten string fields to Nothing when it is null,
        ''' empty or whitespace. For example, a Description of "   " is not emitted.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Reference) Then m_Reference = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionDate) Then m_TransactionDate = Nothing
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing

            ' The five fields the constructor leaves as Nothing are covered here as well, so they
            ' are skipped on output either way.
            If String.IsNullOrWhiteSpace(m_TransactionSource) Then m_TransactionSource = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionSundry) Then m_TransactionSundry = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionSuspense) Then m_TransactionSuspense = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionDescription) Then m_TransactionDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AllocationCode) Then m_AllocationCode = Nothing

        End Sub

        ''' <summary>
        ''' Runs after writing and turns each field nulled above into String.Empty. A field that
        ''' started as Nothing, such as AllocationCode on a fresh entry, therefore ends as
        ''' String.Empty once the object has been serialized.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_TransactionDate Is Nothing Then m_TransactionDate = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty

            If m_TransactionSource Is Nothing Then m_TransactionSource = String.Empty
            If m_TransactionSundry Is Nothing Then m_TransactionSundry = String.Empty
            If m_TransactionSuspense Is Nothing Then m_TransactionSuspense = String.Empty
            If m_TransactionDescription Is Nothing Then m_TransactionDescription = String.Empty
            If m_AllocationCode Is Nothing Then m_AllocationCode = String.Empty
        End Sub

        ''' <summary>
        ''' Absent members arrive as Nothing because the constructor does not run during
        ''' deserialization. This step gives all ten string fields String.Empty, including the five
        ''' that New itself does not seed.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_TransactionDate Is Nothing Then m_TransactionDate = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty

            If m_TransactionSource Is Nothing Then m_TransactionSource = String.Empty
            If m_TransactionSundry Is Nothing Then m_TransactionSundry = String.Empty
            If m_TransactionSuspense Is Nothing Then m_TransactionSuspense = String.Empty
            If m_TransactionDescription Is Nothing Then m_TransactionDescription = String.Empty
            If m_AllocationCode Is Nothing Then m_AllocationCode = String.Empty
        End Sub

#End Region
    End Class
End Namespace
