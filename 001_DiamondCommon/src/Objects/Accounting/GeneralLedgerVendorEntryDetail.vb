' Carries one general-ledger vendor entry as flat scalar fields (ids, an amount, a month and year,
' and text values), each behind a property whose setter hands the value to the inherited
' SetFieldValue. Serialization reads the protected fields directly, and EmitDefaultValue False
' drops any field at its default, so zeros and Nothing strings are left out of the payload. Three
' callbacks handle five of the string fields: before writing, blank ones become Nothing so they
' are omitted; after writing and after reading, Nothing ones become String.Empty again. The read
' step is needed because the data contract serializer builds instances without running the
' constructor or field initializers.
Imports System.Runtime.Serialization

Namespace Objects.Accounting
    ''' <summary>
    ''' Uses the same contract namespace URI as GeneralLedgerDetail, so both types are named in one
    ''' data contract namespace.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Public Class GeneralLedgerVendorEntryDetail: Inherits InsObject
#Region "Constructor(s)"
        ''' <summary>
        ''' Fields keep their declared defaults: numbers start at 0, TransactionDate at
        ''' String.Empty, and the other strings at Nothing until they are set or a serialization
        ''' callback runs.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Overriten Methods"

#End Region

#Region "Property Declarations"
        ''' <summary>
        ''' As a Short, the account id is limited to -32768 through 32767; 0 is the default and so
        ''' is not written.
        ''' </summary>
        <DataMember(Name:="GeneralLedgerVendorAccountId", EmitDefaultValue:=False)> Protected m_GeneralLedgerVendorAccountId As Short
        Public Property GeneralLedgerVendorAccountId() As Short
            Get
                Return m_GeneralLedgerVendorAccountId
            End Get
            Set(ByVal value As Short)
                SetFieldValue(m_GeneralLedgerVendorAccountId, value, "GeneralLedgerVendorAccountId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the only string with an initializer, which runs on New but not when the data
        ''' contract serializer creates an instance, so OnDeserializedMethod covers it too. The date
        ''' is kept as text and is not parsed here.
        ''' </summary>
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> Protected m_TransactionDate As String = String.Empty 
        Public Property TransactionDate() As String 
            Get
                Return m_TransactionDate
            End Get
            Set(ByVal value As String )
                SetFieldValue( m_TransactionDate, value, "TransactionDate", True )
            End Set
        End Property

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Protected m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> Protected m_BillMethodId As Integer
        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property

        ''' <summary>
        ''' With no initializer, BillMethodDscr returns Nothing on a new instance until it is set or
        ''' the object has been through a serialize or deserialize callback.
        ''' </summary>
        <DataMember(Name:="BillMethodDscr", EmitDefaultValue:=False)> Protected m_BillMethodDscr As String 
        Public Property BillMethodDscr() As String 
            Get
                Return m_BillMethodDscr
            End Get
            Set(ByVal value As String )
                SetFieldValue( m_BillMethodDscr, value, "BillMethodDscr", True )
            End Set
        End Property

        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String 
        Public Property Description() As String 
            Get
                Return m_Description
            End Get
            Set(ByVal value As String )
                SetFieldValue( m_Description, value, "Description", True )
            End Set
        End Property

        ''' <summary>
        ''' VendorNumber and AccountNumber are in none of the callbacks, so a blank value is written
        ''' as it is and an absent one stays Nothing after reading.
        ''' </summary>
        <DataMember(Name:="VendorNumber", EmitDefaultValue:=False)> Protected m_VendorNumber As String
        Public Property VendorNumber() As String
            Get
                Return m_VendorNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VendorNumber, value, "VendorNumber", True)
            End Set
        End Property

        <DataMember(Name:="Subline", EmitDefaultValue:=False)> Protected m_Subline As String 
        Public Property Subline() As String 
            Get
                Return m_Subline
            End Get
            Set(ByVal value As String )
                SetFieldValue( m_Subline, value, "Subline", True )
            End Set
        End Property

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        <DataMember(Name:="AgencyActivityTypeId", EmitDefaultValue:=False)> Protected m_AgencyActivityTypeId As Integer
        Public Property AgencyActivityTypeId() As Integer
            Get
                Return m_AgencyActivityTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyActivityTypeId, value, "AgencyActivityTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' An Amount of 0D equals the Decimal default and is omitted; on reading, the missing
        ''' member leaves the field at 0, so the round trip still yields 0.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Protected m_AgencyCode As String 
        Public Property AgencyCode() As String 
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String )
                SetFieldValue( m_AgencyCode, value, "AgencyCode", True )
            End Set
        End Property

        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> Protected m_AccountNumber As String
        Public Property AccountNumber() As String
            Get
                Return m_AccountNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        <DataMember(Name:="CreditDebitId", EmitDefaultValue:=False)> Protected m_CreditDebitId As Integer
        Public Property CreditDebitId() As Integer
            Get
                Return m_CreditDebitId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CreditDebitId, value, "CreditDebitId", True)
            End Set
        End Property

        ''' <summary>
        ''' The setters for Month and Year do no range check; any integer goes straight to
        ''' SetFieldValue.
        ''' </summary>
        <DataMember(Name:="Month", EmitDefaultValue:=False)> Protected m_Month As Integer
        Public Property Month() As Integer
            Get
                Return m_Month
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Month, value, "Month", True)
            End Set
        End Property

        <DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
        ''' <summary>
        ''' Set is declared before Get here; the order of the accessors has no effect.
        ''' </summary>
        Public Property Year() As Integer
            Set(ByVal value As Integer)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
            Get
                Return m_Year
            End Get
        End Property

        <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> Protected m_BillingChargesCreditsTypeId As Integer
        Public Property BillingChargesCreditsTypeId() As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingChargesCreditsTypeId, value, "BillingChargesCreditsTypeId", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' Runs just before writing. IsNullOrWhiteSpace catches Nothing, empty and blank strings,
        ''' so a Subline of three spaces becomes Nothing and, with EmitDefaultValue False, is not
        ''' written at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' if any string property is null or empty then we need to set it to null - that's how we reduce the payload size
            If( String.IsNullOrWhiteSpace( m_TransactionDate ) ) Then m_TransactionDate = Nothing
            If( String.IsNullOrWhiteSpace( m_BillMethodDscr ) ) Then m_BillMethodDscr = Nothing
            If( String.IsNullOrWhiteSpace( m_Description ) ) Then m_Description = Nothing
            If( String.IsNullOrWhiteSpace( m_Subline ) ) Then m_Subline = Nothing
            If( String.IsNullOrWhiteSpace( m_AgencyCode ) ) Then m_AgencyCode = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing on the same live object, undoing the Nothing set by
        ''' OnSerializingMethod; a value that was only spaces comes back as String.Empty, not its
        ''' original spaces, so serializing changes the source object.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' if any string property is null then we need to set it to empty string - that's how we keep backwards compatibility with all previously existing code or libraries
            If( m_TransactionDate Is Nothing ) Then m_TransactionDate = String.Empty
            If( m_BillMethodDscr Is Nothing ) Then m_BillMethodDscr = String.Empty
            If( m_Description Is Nothing ) Then m_Description = String.Empty
            If( m_Subline Is Nothing ) Then m_Subline = String.Empty
            If( m_AgencyCode Is Nothing ) Then m_AgencyCode = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading, when any string absent from the payload is Nothing because no
        ''' constructor ran; after this step all five read back as String.Empty whether they were
        ''' blank or missing when written.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' if any string property is null then we need to set it to empty string - that's how we keep backwards compatibility with all previously existing code or libraries
            If( m_TransactionDate Is Nothing ) Then m_TransactionDate = String.Empty
            If( m_BillMethodDscr Is Nothing ) Then m_BillMethodDscr = String.Empty
            If( m_Description Is Nothing ) Then m_Description = String.Empty
            If( m_Subline Is Nothing ) Then m_Subline = String.Empty
            If( m_AgencyCode Is Nothing ) Then m_AgencyCode = String.Empty
        End Sub

#End Region

    End Class
End Namespace
