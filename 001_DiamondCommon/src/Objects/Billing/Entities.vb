' Defines serializable billing data objects: invoice images, outstanding and billed amounts,
' billing accounts with an addressee and geocode links, a container of accounts and policy links,
' and account invoices, each deriving from InsObject or InsTableObject. Every property returns its
' backing field directly and writes through SetFieldValue with the property's name, so change
' handling for all of them runs through that one base-class call. Most fields carry a DataMember
' attribute with EmitDefaultValue False and, on table-backed classes, a DataField column name.
' Serialization hooks turn empty strings and empty InsDateTime values into Nothing just before a
' write, then put the empty form back after the write and after a read. Classes with child objects
' expose them through a Children map that is built on first use and then cached.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy

Namespace Objects.Billing

    ''' <summary>
    ''' Represents an Invoice Image
    ''' </summary>
    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "BillingInvoiceImage", "", New String() {"policy_id", "policyimage_num"})> _
    Public Class InvoiceImage
        Inherits InsObject

#Region " Ctor "

        ''' <summary>
        ''' InvoiceImage holds one row of the BillingInvoiceImage table named in its DataTable
        ''' attribute, whose column array lists policy_id and policyimage_num, the same names given
        ''' to the DataField attributes on PolicyId and PolicyImageNum. The constructor sets
        ''' nothing, so the numeric fields start at zero, Printed at False and m_DueDate at the
        ''' InsDateTime default.
        ''' </summary>
        Sub New()

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Being Protected, this field can be changed by derived classes without going through
        ''' SetFieldValue, so such writes skip whatever the setter path does.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Int32
        ''' <summary>
        ''' Gets or sets the Id of the Policy number.
        ''' </summary>
        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                ' The name argument is a plain string that matches the property name. Renaming the
                ' property does not update it, so change it by hand to keep the two in step.
                SetFieldValue(Of Int32)(m_PolicyId, value, "PolicyId", True)

            End Set
        End Property

        <DataField("policyimage_num"), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Int32
        ''' <summary>
        ''' Gets or sets the Version Number.
        ''' </summary>
        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Int32)
                ' Because EmitDefaultValue is False, a PolicyImageNum of 0 is left out of the
                ' data-contract output and reads back as 0, so 0 and an absent value look the same
                ' to a receiver.
                SetFieldValue(Of Int32)(m_PolicyImageNum, value, "PolicyImageNum", True)

            End Set
        End Property

        ''' <summary>
        ''' A Printed value of False is omitted when written and comes back as False, so only True
        ''' is ever seen in the serialized form.
        ''' </summary>
        <DataField("printed"), DataMember(Name:="Printed", EmitDefaultValue:=False)> _
        Protected m_Printed As Boolean
        ''' <summary>
        ''' Gets or sets the flag whether a Invoice Printed.
        ''' </summary>
        Public Property Printed() As Boolean
            Get
                Return m_Printed
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Printed, value, "Printed", True)

            End Set
        End Property

        ''' <summary>
        ''' PrintProcessId has no doc comment, but it follows the same pattern: column
        ''' printprocess_id, data member of the same name, and a zero value omitted on write.
        ''' </summary>
        <DataField("printprocess_id"), DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)> _
        Protected m_PrintProcessId As Int32
        Public Property PrintProcessId() As Int32
            Get
                Return m_PrintProcessId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PrintProcessId, value, "PrintProcessId", True)

            End Set
        End Property

        ''' <summary>
        ''' PriorOutstandingAmount, CurrentOutstandingAmount, TaxRate and TaxAmount are stored
        ''' independently. No member here derives one from another, so setting TaxRate does not
        ''' change TaxAmount, and callers must keep them consistent.
        ''' </summary>
        <DataField("prior_outstanding_amount"), DataMember(Name:="PriorOutstandingAmount", EmitDefaultValue:=False)> _
        Protected m_PriorOutstandingAmount As Decimal
        ''' <summary>
        ''' Gets or sets the Prior Outstanding Amount.
        ''' </summary>
        Public Property PriorOutstandingAmount() As Decimal
            Get
                Return m_PriorOutstandingAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PriorOutstandingAmount, value, "PriorOutstandingAmount", True)

            End Set
        End Property

        ''' <summary>
        ''' m_DueDate is the only field of InvoiceImage that the serialization hooks below touch.
        ''' Its empty state and its Nothing state are separate conditions tested through IsEmpty and
        ''' IsNothing.
        ''' </summary>
        <DataField("due_date"), DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
        Protected m_DueDate As InsDateTime
        ''' <summary>
        ''' Gets or sets the Due Date of the invoice.
        ''' </summary>
        Public Property DueDate() As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DueDate, value, "DueDate", True)

            End Set
        End Property

        ''' <summary>
        ''' Columns prior_outstanding_amount and current_outstanding_amount sit side by side. Here
        ''' the column names carry an _amount suffix, unlike the prior_outstanding and
        ''' current_outstanding columns used by BillingAccount and BillingAccountInvoice.
        ''' </summary>
        <DataField("current_outstanding_amount"), DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
        Protected m_CurrentOutstandingAmount As Decimal
        ''' <summary>
        ''' Gets or sets the Current Outstanding Amount.
        ''' </summary>
        Public Property CurrentOutstandingAmount() As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount", True)

            End Set
        End Property

        <DataField("tax_rate"), DataMember(Name:="TaxRate", EmitDefaultValue:=False)> _
        Protected m_TaxRate As Decimal
        ''' <summary>
        ''' Gets or sets the Tax Rate associated with the invoice.
        ''' </summary>
        Public Property TaxRate() As Decimal
            Get
                Return m_TaxRate
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_TaxRate, value, "TaxRate", True)

            End Set
        End Property

        <DataField("tax_amount"), DataMember(Name:="TaxAmount", EmitDefaultValue:=False)> _
        Protected m_TaxAmount As Decimal
        ''' <summary>
        ''' Gets or sets the amount of Tax associated with the invoice.
        ''' </summary>
        Public Property TaxAmount() As Decimal
            Get
                Return m_TaxAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_TaxAmount, value, "TaxAmount", True)
            End Set
        End Property

#End Region

#Region " OnSerializing / OnSerialized / OnDeserialized "

        ''' <summary>
        ''' Runs just before the object is written, by the data-contract or the binary serializer.
        ''' An empty due date is switched to its Nothing state for the duration of the write.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If m_DueDate.IsEmpty Then
                m_DueDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs right after the write and reverses the switch, so the live object goes back to
        ''' holding an empty due date. A due date that was already in its Nothing state before
        ''' serializing also comes out empty, because this check cannot tell the two cases apart.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_DueDate.IsNothing Then
                m_DueDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Runs after a read has filled the fields. A due date that arrives in its Nothing state is
        ''' turned into the empty form, so sender and receiver both hold empty rather than Nothing.
        ''' For example, an empty date goes empty, then Nothing on the wire, then empty again.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_DueDate.IsNothing Then
                m_DueDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' Represents an Outstanding Amounts.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class OutstandingAmount
        Inherits InsObject

#Region " Ctor "

        ''' <summary>
        ''' OutstandingAmount has no DataTable or DataField attributes, so it is described only for
        ''' the data contract. Its fields are Private, so derived classes must go through the
        ''' property setters.
        ''' </summary>
        Sub New()

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' RenewalVer defaults to 0 and, with EmitDefaultValue False, a zero version is not written
        ''' and reads back as 0.
        ''' </summary>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
        Private m_RenewalVer As Int32
        ''' <summary>
        ''' Gets or sets the Renewal Version Number.
        ''' </summary>
        ''' <value>
        ''' The Renewal Version Number.
        ''' </value>
        ''' <returns>An Int32.</returns>
        Public Property RenewalVer() As Int32
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_RenewalVer, value, "RenewalVer", True)
            End Set
        End Property

        ''' <summary>
        ''' The six decimals form two groups of three, outstanding and billed, each split into
        ''' Premium, SChg and MChg. Nothing here totals a group or compares billed with outstanding.
        ''' </summary>
        <DataMember(Name:="PremiumOutstanding", EmitDefaultValue:=False)> _
        Private m_PremiumOutstanding As Decimal
        ''' <summary>
        ''' Gets or sets the Premium Outstanding.
        ''' </summary>
        ''' <value>
        ''' The Premium Outstanding.
        ''' </value>
        ''' <returns>A Decimal.</returns>
        Public Property PremiumOutstanding() As Decimal
            Get
                Return m_PremiumOutstanding
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumOutstanding, value, "PremiumOutstanding", True)
            End Set
        End Property

        ''' <summary>
        ''' With no serialization hooks in this class, any amount that is exactly 0 is omitted on
        ''' write and restored as 0 on read, which keeps zero amounts round-tripping correctly.
        ''' </summary>
        <DataMember(Name:="SChgOutstanding", EmitDefaultValue:=False)> _
        Private m_SChgOutstanding As Decimal
        ''' <summary>
        ''' Gets or sets the SChg Outstanding.
        ''' </summary>
        ''' <value>
        ''' The SChg Outstanding.
        ''' </value>
        ''' <returns>A Decimal.</returns>
        Public Property SChgOutstanding() As Decimal
            Get
                Return m_SChgOutstanding
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_SChgOutstanding, value, "SChgOutstanding", True)
            End Set
        End Property

        <DataMember(Name:="MChgOutstanding", EmitDefaultValue:=False)> _
        Private m_MChgOutstanding As Decimal
        ''' <summary>
        ''' Gets or sets the MChg Outstanding.
        ''' </summary>
        ''' <value>
        ''' The MChg Outstanding.
        ''' </value>
        ''' <returns>A Decimal.</returns>
        Public Property MChgOutstanding() As Decimal
            Get
                Return m_MChgOutstanding
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_MChgOutstanding, value, "MChgOutstanding", True)
            End Set
        End Property

        ''' <summary>
        ''' PremiumBilled is independent of PremiumOutstanding. Setting one leaves the other
        ''' unchanged.
        ''' </summary>
        <DataMember(Name:="PremiumBilled", EmitDefaultValue:=False)> _
        Private m_PremiumBilled As Decimal
        ''' <summary>
        ''' Gets or sets the Premium Billed.
        ''' </summary>
        ''' <value>
        ''' The Premium Billed.
        ''' </value>
        ''' <returns>A Decimal.</returns>
        Public Property PremiumBilled() As Decimal
            Get
                Return m_PremiumBilled
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumBilled, value, "PremiumBilled", True)
            End Set
        End Property

        <DataMember(Name:="SChgBilled", EmitDefaultValue:=False)> _
        Private m_SChgBilled As Decimal
        ''' <summary>
        ''' Gets or sets the SChg Billed.
        ''' </summary>
        ''' <value>
        ''' The SChg Billed.
        ''' </value>
        ''' <returns>A Decimal.</returns>
        Public Property SChgBilled() As Decimal
            Get
                Return m_SChgBilled
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_SChgBilled, value, "SChgBilled", True)
            End Set
        End Property

        ''' <summary>
        ''' MChgBilled closes the billed group. Like the rest, it is written only when it is not
        ''' zero.
        ''' </summary>
        <DataMember(Name:="MChgBilled", EmitDefaultValue:=False)> _
        Private m_MChgBilled As Decimal
        ''' <summary>
        ''' Gets or sets the MChg Billed.
        ''' </summary>
        ''' <value>
        ''' The MChg Billed.
        ''' </value>
        ''' <returns>A Decimal.</returns>
        Public Property MChgBilled() As Decimal
            Get
                Return m_MChgBilled
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_MChgBilled, value, "MChgBilled", True)
            End Set
        End Property

#End Region

    End Class


    ''' <summary>
    ''' Represents an Billed Amount.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BilledAmount
        Inherits InsObject

#Region " Ctor "

        ''' <summary>
        ''' BilledAmount pairs a due date with an amount. It is data-contract serializable, and its
        ''' two fields carry DataField attributes with a second argument of True, but the class has
        ''' no DataTable attribute.
        ''' </summary>
        Sub New()
        End Sub

#End Region


#Region " Properties "

        ''' <summary>
        ''' m_DueDate is Private here, unlike the Protected due date fields in InvoiceImage and
        ''' BillingAccountInvoice, and it is normalised by the hooks further down.
        ''' </summary>
        <DataField("due_date", True), DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
        Private m_DueDate As InsDateTime
        ''' <summary>
        ''' Gets or sets the Due Date.
        ''' </summary>
        ''' <value>
        ''' The Due Date.
        ''' </value>
        ''' <returns>An InsDateTime.</returns>
        Public Property DueDate() As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DueDate, value, "DueDate", True)
            End Set
        End Property

        ''' <summary>
        ''' A zero Amount is omitted on write and reads back as zero.
        ''' </summary>
        <DataField("amount", True), DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Private m_Amount As Decimal
        ''' <summary>
        ''' Gets or sets the Amount.
        ''' </summary>
        ''' <value>
        ''' The Amount.
        ''' </value>
        ''' <returns>A Decimal.</returns>
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
            End Set
        End Property

#End Region

#Region " OnSerializing / OnSerialized / OnDeserialized "

        ''' <summary>
        ''' Single-line form of the same rule InvoiceImage applies: an empty due date becomes
        ''' Nothing only for the duration of the write.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the empty form after the write, so callers never observe the Nothing state
            ' between calls.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' After a read, a missing or Nothing due date becomes empty, which keeps IsEmpty the
            ' single test callers need.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

#End Region

    End Class


    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "BillingAccount", "billingaccount_id", New String() {"billingaccount_id"})> _
    Partial Public Class BillingAccount
        Inherits InsTableObject

#Region " Ctor "

        ''' <summary>
        ''' BillingAccount derives from InsTableObject rather than InsObject, and its DataTable
        ''' attribute names billingaccount_id both as the third argument and in the column array. It
        ''' is declared Partial, so other declarations of the same class add to it.
        ''' </summary>
        Sub New()

        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' billingaccount_id is the column that the DataTable attribute lists for this table.
        ''' </summary>
        <DataField("billingaccount_id"), _
         DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Int32
        Public Property BillingAccountId() As Int32
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property

        ''' <summary>
        ''' ClientId is a plain Int32 with no link object loaded here. A zero value is omitted when
        ''' serialized.
        ''' </summary>
        <DataField("client_id"), _
         DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As Int32
        Public Property ClientId() As Int32
            Get
                Return m_ClientId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ClientId, value, "ClientId", True)
            End Set
        End Property

        <DataField("current_outstanding"), _
         DataMember(Name:="CurrentOutstanding", EmitDefaultValue:=False)> _
        Protected m_CurrentOutstanding As Decimal
        Public Property CurrentOutstanding() As Decimal
            Get
                Return m_CurrentOutstanding
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_CurrentOutstanding, value, "CurrentOutstanding", True)
            End Set
        End Property

        ''' <summary>
        ''' LoanNumber starts as String.Empty, so a new account never holds Nothing here. The
        ''' serialization hooks restore that state after every write and read.
        ''' </summary>
        <DataField("loan_number"), _
         DataMember(Name:="LoanNumber", EmitDefaultValue:=False)> _
        Protected m_LoanNumber As String = String.Empty
        Public Property LoanNumber() As String
            Get
                Return m_LoanNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LoanNumber, value, "LoanNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as an Int32 from the billingaccountrebalance column. The code applies no range
        ''' check, and zero is omitted on write.
        ''' </summary>
        <DataField("billingaccountrebalance"), _
         DataMember(Name:="BillingAccountRebalance", EmitDefaultValue:=False)> _
        Protected m_BillingAccountRebalance As Int32
        Public Property BillingAccountRebalance() As Int32
            Get
                Return m_BillingAccountRebalance
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingAccountRebalance, value, "BillingAccountRebalance", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an empty collection on the first read, so callers never receive
        ''' Nothing. The setter passes False as the last SetFieldValue argument, unlike the scalar
        ''' properties, which pass True. Assigning Nothing stores Nothing, and the next read
        ''' replaces it with a new empty collection.
        ''' </summary>
        Public Property BillingAccountAddressGeoCodeInfoLinks() As InsCollection(Of BillingAccountAddressGeoCodeInfoLink)
            Get
                If m_BillingAccountAddressGeoCodeInfoLinks Is Nothing Then m_BillingAccountAddressGeoCodeInfoLinks = New InsCollection(Of BillingAccountAddressGeoCodeInfoLink)()
                Return m_BillingAccountAddressGeoCodeInfoLinks
            End Get
            Set(ByVal value As InsCollection(Of BillingAccountAddressGeoCodeInfoLink))
                SetFieldValue(Of InsCollection(Of BillingAccountAddressGeoCodeInfoLink))(m_BillingAccountAddressGeoCodeInfoLinks, value, "BillingAccountAddressGeoCodeInfoLinks", False)
            End Set
        End Property

        <DataField("billingpayplan_id"), _
         DataMember(Name:="BillingPayplanId", EmitDefaultValue:=False)> _
        Protected m_BillingPayplanId As Int32
        Public Property BillingPayplanId() As Int32
            Get
                Return m_BillingPayplanId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingPayplanId, value, "BillingPayplanId", True)
            End Set
        End Property

        <DataField("eftaccount_id"), _
         DataMember(Name:="EFTAccountId", EmitDefaultValue:=False)> _
        Protected m_EFTAccountId As Int32
        Public Property EFTAccountId() As Int32
            Get
                Return m_EFTAccountId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_EFTAccountId, value, "EFTAccountId", True)
            End Set
        End Property

        ''' <summary>
        ''' PriorOutstanding is paired with the date in PriorOutstandingLastUpdatedDate. Updating
        ''' one does not update the other.
        ''' </summary>
        <DataField("prior_outstanding"), DataMember(Name:="PriorOutstanding", EmitDefaultValue:=False)> _
        Protected m_PriorOutstanding As Decimal
        Public Property PriorOutstanding() As Decimal
            Get
                Return m_PriorOutstanding
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PriorOutstanding, value, "PriorOutstanding", True)
            End Set
        End Property

        ''' <summary>
        ''' A plain DateTime rather than InsDateTime, so no hook handles it. Its default value is
        ''' omitted on write because of EmitDefaultValue False and reads back as that default.
        ''' </summary>
        <DataMember(Name:="PriorOutstandingLastUpdatedDate", EmitDefaultValue:=False), DataField("prior_outstanding_last_updated_date")> _
        Protected m_PriorOutstandingLastUpdatedDate As DateTime
        Public Property PriorOutstandingLastUpdatedDate() As DateTime
            Get
                Return m_PriorOutstandingLastUpdatedDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(m_PriorOutstandingLastUpdatedDate, value, "PriorOutstandingLastUpdatedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' BillingAddressee has a DataMember but no DataField, so it travels with the data contract
        ''' and is not one of the mapped table columns.
        ''' </summary>
        <DataMember(Name:="BillingAddressee", EmitDefaultValue:=False)> _
        Protected m_BillingAddressee As BillingAddressee
        Public Property BillingAddressee() As BillingAddressee
            Get
                ' On the first read with no addressee, a new BillingAddressee is created and
                ' ResetIsChanged is called on it before it is returned. A default addressee
                ' produced just by reading therefore starts with its change state reset.
                If m_BillingAddressee Is Nothing Then
                    m_BillingAddressee = New BillingAddressee()
                    m_BillingAddressee.ResetIsChanged()
                End If
                Return m_BillingAddressee
            End Get
            Set(ByVal value As BillingAddressee)
                SetFieldValue(Of BillingAddressee)(m_BillingAddressee, value, "BillingAddressee", True)
            End Set
        End Property

        ''' <summary>
        ''' The Children map is excluded from binary serialization and has no DataMember. After a
        ''' read it is Nothing and is rebuilt on the next call to Children.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of BillingAccount)
        ''' <summary>
        ''' Backing field for the geocode link collection. Its DataMember name matches the property
        ''' name used by SetFieldValue and by the Children map.
        ''' </summary>
        <DataMember(Name:="BillingAccountAddressGeoCodeInfoLinks", EmitDefaultValue:=False)>
        Private m_BillingAccountAddressGeoCodeInfoLinks As InsCollection(Of BillingAccountAddressGeoCodeInfoLink)
        ''' <summary>
        ''' Builds the map once from the base class's Children result and caches it in m_Children.
        ''' Each entry pairs a name with a getter and a setter lambda.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of BillingAccount)(MyBase.Children)
                    With m_Children
                        ' The lambdas go through the public properties, so reading an entry
                        ' through the map runs the lazy creation in the getter and never yields
                        ' Nothing. Writing an entry goes through SetFieldValue.
                        .Add("BillingAccountAddressGeoCodeInfoLinks", Function(x) x.BillingAccountAddressGeoCodeInfoLinks, Sub(x, y) x.BillingAccountAddressGeoCodeInfoLinks = y)
                        .Add("BillingAddressee", Function(x) x.BillingAddressee, Sub(x, y) x.BillingAddressee = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " OnSerializing / OnSerialized / OnDeserialized "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' IsNullOrWhiteSpace also catches whitespace-only text. For example, a LoanNumber of
            ' three spaces becomes Nothing here and is left out of the output, then comes back as
            ' String.Empty after the write, so the spaces are lost from the live object too.
            If String.IsNullOrWhiteSpace(m_LoanNumber) Then
                m_LoanNumber = Nothing
            End If

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Puts back String.Empty after the write, so the live object keeps its rule of never
            ' holding Nothing in m_LoanNumber.
            If m_LoanNumber Is Nothing Then
                m_LoanNumber = String.Empty
            End If

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' A loan number absent from the input arrives as Nothing and is replaced by
            ' String.Empty, matching the field's initial value.
            If m_LoanNumber Is Nothing Then
                m_LoanNumber = String.Empty
            End If

        End Sub

#End Region

    End Class


    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    <KnownType(GetType(BillingAccount))> _
    <KnownType(GetType(BillingAccountPolicyLink))> _
    Partial Public Class BillingAccountInfo
        Inherits InsObject

#Region " CTor "

        ''' <summary>
        ''' BillingAccountInfo groups a collection of BillingAccount objects with a collection of
        ''' BillingAccountPolicyLink objects. The KnownType attributes declare both element types to
        ''' the data-contract serializer.
        ''' </summary>
        Sub New()

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Created empty on first read, so callers can add accounts without a Nothing check. The
        ''' setter passes False as the last argument, as the other collection setters do.
        ''' </summary>
        Public Property BillingAccounts() As InsCollection(Of BillingAccount)
            Get
                If m_BillingAccounts Is Nothing Then m_BillingAccounts = New InsCollection(Of BillingAccount)()
                Return m_BillingAccounts
            End Get
            Set(ByVal value As InsCollection(Of BillingAccount))
                SetFieldValue(Of InsCollection(Of BillingAccount))(m_BillingAccounts, value, "BillingAccounts", False)
            End Set
        End Property

        ''' <summary>
        ''' The property is named PolicyLinks while its field is m_BillingAccountPolicyLinks. The
        ''' SetFieldValue name and the Children key both use "PolicyLinks".
        ''' </summary>
        Public Property PolicyLinks() As InsCollection(Of BillingAccountPolicyLink)
            Get
                If m_BillingAccountPolicyLinks Is Nothing Then m_BillingAccountPolicyLinks = New InsCollection(Of BillingAccountPolicyLink)()
                Return m_BillingAccountPolicyLinks
            End Get
            Set(ByVal value As InsCollection(Of BillingAccountPolicyLink))
                SetFieldValue(Of InsCollection(Of BillingAccountPolicyLink))(m_BillingAccountPolicyLinks, value, "PolicyLinks", False)
            End Set
        End Property

        ''' <summary>
        ''' Not serialized, so it is rebuilt from scratch after deserialization on the first call to
        ''' Children.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of BillingAccountInfo)
        Private m_BillingAccountPolicyLinks As InsCollection(Of BillingAccountPolicyLink)
        Private m_BillingAccounts As InsCollection(Of BillingAccount)
        ''' <summary>
        ''' Built once on first use and then cached. It adds the BillingAccounts and PolicyLinks
        ''' entries to the base class's Children result, and their getter lambdas trigger the lazy
        ''' collection creation above.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of BillingAccountInfo)(MyBase.Children)
                    With m_Children
                        .Add("BillingAccounts", Function(x) x.BillingAccounts, Sub(x, y) x.BillingAccounts = y)
                        .Add("PolicyLinks", Function(x) x.PolicyLinks, Sub(x, y) x.PolicyLinks = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " OnSerializing / OnSerialized / OnDeserialized "

        ''' <summary>
        ''' The three hooks have empty bodies and make no change to the object during a write or a
        ''' read.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' BillingAccountInvoice maps to the BillingAccountInvoice table. Its DataTable attribute
    ''' passes an empty third argument and lists three columns: billingaccount_id,
    ''' billingaccountinvoice_id and billingaccountinvoice_num.
    ''' </summary>
    <Serializable()> _
     <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
     <DataTable("Connection_Company", "BillingAccountInvoice", "", New String() {"billingaccount_id", "billingaccountinvoice_id", "billingaccountinvoice_num"})> _
    Public Class BillingAccountInvoice
        Inherits InsObject

#Region " Ctor "

        Sub New()

        End Sub

#End Region

#Region " Properties "
        ''' <summary>
        ''' billingaccount_id is one of the three columns listed in the DataTable attribute, along
        ''' with the next two fields.
        ''' </summary>
        <DataField("billingaccount_id")> _
         <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Int32
        Public Property BillingAccountId() As Int32
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingAccountId, value, "BillingAccountId", True)

            End Set
        End Property

        ''' <summary>
        ''' Int32 id from the billingaccountinvoice_id column. A value of 0 is omitted in
        ''' data-contract output.
        ''' </summary>
        <DataField("billingaccountinvoice_id")> _
         <DataMember(Name:="BillingAccountInvoiceId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountInvoiceId As Int32
        Public Property BillingAccountInvoiceId() As Int32
            Get
                Return m_BillingAccountInvoiceId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingAccountInvoiceId, value, "BillingAccountInvoiceId", True)

            End Set
        End Property

        ''' <summary>
        ''' billingaccountinvoice_num is stored separately from the invoice id. No member here
        ''' derives one from the other.
        ''' </summary>
        <DataField("billingaccountinvoice_num")> _
         <DataMember(Name:="BillingAccountInvoiceNum", EmitDefaultValue:=False)> _
        Protected m_BillingAccountInvoiceNum As Int32
        Public Property BillingAccountInvoiceNum() As Int32
            Get
                Return m_BillingAccountInvoiceNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingAccountInvoiceNum, value, "BillingAccountInvoiceNum", True)

            End Set
        End Property

        ''' <summary>
        ''' The column is current_outstanding, while the data member and property are named
        ''' CurrentOutstandingAmount, so the serialized name differs from the table column.
        ''' </summary>
        <DataField("current_outstanding")> _
         <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
        Protected m_CurrentOutstandingAmount As Decimal
        Public Property CurrentOutstandingAmount() As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount", True)

            End Set
        End Property

        ''' <summary>
        ''' DueDate and InvoiceDate are both InsDateTime and both go through the same empty and
        ''' Nothing normalisation in the hooks below.
        ''' </summary>
        <DataField("due_date")> _
         <DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
        Protected m_DueDate As InsDateTime
        Public Property DueDate() As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DueDate, value, "DueDate", True)

            End Set
        End Property

        <DataField("due_date")> _
         <DataMember(Name:="InvoiceDate", EmitDefaultValue:=False)> _
        Protected m_InvoiceDate As InsDateTime
        Public Property InvoiceDate() As InsDateTime
            Get
                Return m_InvoiceDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_InvoiceDate, value, "InvoiceDate", True)

            End Set
        End Property

        ''' <summary>
        ''' Open is a Boolean. A value of False is omitted on write and read back as False.
        ''' </summary>
        <DataField("open")> _
         <DataMember(Name:="Open", EmitDefaultValue:=False)> _
        Protected m_Open As Boolean
        Public Property Open() As Boolean
            Get
                Return m_Open
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Open, value, "Open", True)

            End Set
        End Property

        <DataField("policy_id")> _
         <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Int32
        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PolicyId, value, "PolicyId", True)

            End Set
        End Property

        <DataField("printprocess_id")> _
         <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)> _
        Protected m_PrintProcessId As Int32
        Public Property PrintProcessId() As Int32
            Get
                Return m_PrintProcessId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PrintProcessId, value, "PrintProcessId", True)

            End Set
        End Property

        ''' <summary>
        ''' The column prior_outstanding maps to the data member PriorOutstandingAmount, following
        ''' the same rename as the current outstanding field.
        ''' </summary>
        <DataField("prior_outstanding")> _
        <DataMember(Name:="PriorOutstandingAmount", EmitDefaultValue:=False)> _
        Protected m_PriorOutstandingAmount As Decimal
        Public Property PriorOutstandingAmount() As Decimal
            Get
                Return m_PriorOutstandingAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PriorOutstandingAmount, value, "PriorOutstandingAmount", True)

            End Set
        End Property

        ''' <summary>
        ''' m_CurrentPolicy has no initializer, so a new instance holds Nothing until it is set or
        ''' passes through a serialization hook. After a write or a read it holds String.Empty
        ''' instead.
        ''' </summary>
        <DataField("current_policy")> _
         <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> _
        Protected m_CurrentPolicy As String
        Public Property CurrentPolicy() As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CurrentPolicy, value, "CurrentPolicy", True)

            End Set
        End Property

#End Region

#Region " OnSerializing / OnSerialized / OnDeserialized "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' The three fields are handled independently, in this order. A whitespace-only
            ' CurrentPolicy such as two spaces becomes Nothing and is omitted from the output.
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then
                m_CurrentPolicy = Nothing
            End If

            ' An empty due date is switched to its Nothing state only while the write runs.
            If m_DueDate.IsEmpty Then
                m_DueDate.SetToNothing()
            End If

            ' The invoice date gets the same treatment, separately from the due date.
            If m_InvoiceDate.IsEmpty Then
                m_InvoiceDate.SetToNothing()
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' After the write, a Nothing CurrentPolicy becomes String.Empty. This includes one
            ' that was Nothing before serializing began, so serializing a new instance also
            ' changes it to the empty string.
            If m_CurrentPolicy Is Nothing Then
                m_CurrentPolicy = String.Empty
            End If

            ' Restores the empty due date after the write.
            If m_DueDate.IsNothing Then
                m_DueDate.SetToEmpty()
            End If

            ' Restores the empty invoice date after the write.
            If m_InvoiceDate.IsNothing Then
                m_InvoiceDate.SetToEmpty()
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' After a read, a CurrentPolicy that was absent from the input is set to String.Empty
            ' rather than left as Nothing.
            If m_CurrentPolicy Is Nothing Then
                m_CurrentPolicy = String.Empty
            End If

            ' A due date left in its Nothing state by the read is converted to empty.
            If m_DueDate.IsNothing Then
                m_DueDate.SetToEmpty()
            End If

            ' The invoice date is converted the same way, so both dates are in their empty form
            ' after every read.
            If m_InvoiceDate.IsNothing Then
                m_InvoiceDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

End Namespace
