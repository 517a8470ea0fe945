' Holds one cash-in source lookup row: its id, its category id and three Boolean switches, read
' from the row by the LoadObjectSpecificFromDataRow override on top of what
' GenericDescriptionSystemObject holds. The ids are parsed from their text form and the flags are
' converted with Convert.ToBoolean, so the two kinds of column fail in different ways on bad data.
' Nothing in the class acts on the flags; it only carries them, including through serialization of
' the DataMember fields.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CashInSource
        Inherits GenericDescriptionSystemObject
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
        'System
        <DataMember(Name:="BillingCashInSourceId")> Private m_BillingCashInSourceId As Integer
        ''' <summary>
        ''' The DataMember names match the property names, and these private fields, not the
        ''' properties, are what gets serialized.
        ''' </summary>
        <DataMember(Name:="ValidateDuplicatePayments")> Private m_ValidateDuplicatePayments As Boolean
        <DataMember(Name:="RequireNum")> Private m_RequireNum As Boolean
        <DataMember(Name:="SetLapseDateToCheckDatePlus1")> Private m_SetLapseDateToCheckDatePlus1 As Boolean
        <DataMember(Name:="BillingCashInSourceCategoryID")> Private m_BillingCashInSourceCategoryID As Integer

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' Integer.Parse of ToString accepts only whole-number text. DBNull becomes an empty
            ' string and throws FormatException, and a value printed as 12.0 throws as well.
            BillingCashInSourceId = Integer.Parse(dr("billingcashinsource_id").ToString)
            ' Convert.ToBoolean on the raw value treats any non-zero number as True, so 2 gives
            ' True and 0 gives False. It throws InvalidCastException on DBNull.
            ValidateDuplicatePayments = Convert.ToBoolean(dr("validate_duplicate_payments"))
            RequireNum = Convert.ToBoolean(dr("requirenum"))
            SetLapseDateToCheckDatePlus1 = Convert.ToBoolean(dr("set_lapse_date_to_check_date_plus1"))
            ' The category id is parsed the same way as the source id, so a DBNull here also
            ' becomes an empty string and throws FormatException.
            BillingCashInSourceCategoryID = Integer.Parse(dr("billingcashinsourcecategory_id").ToString)
        End Sub

        Public Property BillingCashInSourceId() As Integer
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(ByVal value As Integer)
                m_BillingCashInSourceId = value
            End Set
        End Property

        Public Property ValidateDuplicatePayments() As Boolean
            Get
                Return m_ValidateDuplicatePayments
            End Get
            Set(ByVal value As Boolean)
                m_ValidateDuplicatePayments = value
            End Set
        End Property

        Public Property RequireNum() As Boolean
            Get
                Return m_RequireNum
            End Get
            Set(ByVal value As Boolean)
                m_RequireNum = value
            End Set
        End Property

        Public Property SetLapseDateToCheckDatePlus1() As Boolean
            Get
                Return m_SetLapseDateToCheckDatePlus1
            End Get
            Set(ByVal value As Boolean)
                m_SetLapseDateToCheckDatePlus1 = value
            End Set
        End Property


        Public Property BillingCashInSourceCategoryID() As Integer
            Get
                Return m_BillingCashInSourceCategoryID
            End Get
            Set(ByVal value As Integer)
                m_BillingCashInSourceCategoryID = value
            End Set
        End Property
    End Class
#End Region


End Namespace
