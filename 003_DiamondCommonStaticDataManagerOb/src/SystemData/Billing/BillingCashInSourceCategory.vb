Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    ''' <summary>
    ''' Uses the same DataMember name, BillingCashInSourceCategoryID, as the matching member of
    ''' CashInSource.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BillingCashInSourceCategory
        Inherits GenericDescriptionSystemObject

#Region "Construction"
        ''' <summary>
        ''' The parameterless constructor leaves BillingCashInSourceCategoryID at zero until it is
        ''' set directly or loaded from a row.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' The view is unwrapped to its underlying row, so passing Nothing throws
        ''' NullReferenceException before the base constructor runs.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
        ''' <summary>
        ''' Serialization binds to this field rather than the property, and the explicit Name fixes
        ''' the contract member name even if the field is renamed.
        ''' </summary>
        <DataMember(Name:="BillingCashInSourceCategoryID")> Private m_BillingCashInSourceCategoryID As Integer
#End Region

#Region "Public methods - support"
        ''' <summary>
        ''' The ToString-then-Parse route accepts whole values such as 12 or 12.0 stored as
        ''' integers, but a decimal value of 3.5 becomes "3.5" and throws FormatException, and text
        ''' outside Integer range throws OverflowException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' Parsed from text, so a null column throws FormatException rather than loading as
            ' zero.
            BillingCashInSourceCategoryID = Integer.Parse(dr("billingcashinsourcecategory_id").ToString)

        End Sub
#End Region

#Region "Public methods - general functions"

#End Region

#Region "Public Properties - Construction"
        Public Property BillingCashInSourceCategoryID() As Integer
            Get
                Return m_BillingCashInSourceCategoryID
            End Get
            Set(ByVal value As Integer)
                m_BillingCashInSourceCategoryID = value
            End Set
        End Property
#End Region
    End Class

#End Region

End Namespace
