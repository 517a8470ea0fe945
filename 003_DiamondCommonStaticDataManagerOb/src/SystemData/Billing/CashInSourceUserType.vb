' Links a billing cash-in source id to a user type id and carries a ViewableOnEdit flag, loaded
' from a row by the LoadObjectSpecificFromDataRow override. It derives from GenericSystemObject,
' and its DataRowView constructor passes the view itself to the base instead of the view's Row.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CashInSourceUserType
        Inherits GenericSystemObject
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
        'System
        <DataMember(Name:="BillingCashInSourceId")> Private m_BillingCashInSourceId As Integer
        <DataMember(Name:="UserTypeId")> Private m_UserTypeId As Integer
        <DataMember(Name:="ViewableOnEdit")> Private m_ViewableOnEdit As Boolean

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' Both ids are parsed from their text form, so DBNull (which becomes an empty string)
            ' or non-integer text throws FormatException.
            BillingCashInSourceId = Integer.Parse(dr("billingcashinsource_id").ToString)
            UserTypeId = Integer.Parse(dr("usertype_id").ToString)
            ' The value is turned into text before conversion, so only True or False text in any
            ' case parses. A bit column works because it prints as True or False, but a numeric 1
            ' becomes "1" and throws FormatException, and DBNull becomes an empty string and
            ' throws too.
            ViewableOnEdit = Convert.ToBoolean(dr("viewable_on_edit").ToString)

        End Sub

        Public Property BillingCashInSourceId() As Integer
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(ByVal value As Integer)
                m_BillingCashInSourceId = value
            End Set
        End Property

        Public Property UserTypeId() As Integer
            Get
                Return m_UserTypeId
            End Get
            Set(ByVal value As Integer)
                m_UserTypeId = value
            End Set
        End Property

        Public Property ViewableOnEdit() As Boolean
            Get
                Return m_ViewableOnEdit
            End Get
            Set(ByVal value As Boolean)
                m_ViewableOnEdit = value
            End Set
        End Property

    End Class
#End Region

End Namespace
