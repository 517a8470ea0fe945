' Holds one billing cash type lookup row: an id typed as the billing cash type enum, the IsCashIn
' and UseAdjustmentRules flags, and a print description. Each constructor hands its row to
' GenericDescriptionSystemObject, and LoadObjectSpecificFromDataRow reads the four columns
' specific to this type.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CashType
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

        <DataMember(Name:="BillingCashTypeId")> Private m_BillingCashTypeId As Diamond.Common.Enums.Billing.BillingCashType
        <DataMember(Name:="IsCashIn")> Private m_IsCashIn As Boolean
        <DataMember(Name:="UseAdjustmentRules")> Private m_UseAdjustmentRules As Boolean
        ''' <summary>
        ''' PrintDescription is kept apart from any description the base class carries and is
        ''' serialized under its own name.
        ''' </summary>
        <DataMember(Name:="PrintDescription")> Private m_PrintDescription As String


#Region "Support"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The numeric id is cast to the enum without checking that a named member exists, and
            ' a DBNull throws InvalidCastException.
            BillingCashTypeId = CType(dr("billingcashtype_id"), Diamond.Common.Enums.Billing.BillingCashType)
            ' Non-zero numbers convert to True, and a DBNull in either flag column throws
            ' InvalidCastException.
            IsCashIn = Convert.ToBoolean(dr("iscashin"))
            UseAdjustmentRules = Convert.ToBoolean(dr("useadjustmentrules"))
            ' ToString turns DBNull into an empty string, so after loading PrintDescription is
            ' never Nothing, though it may be empty.
            PrintDescription = dr("print_description").ToString()
        End Sub
#End Region

        Public Property BillingCashTypeId() As Diamond.Common.Enums.Billing.BillingCashType
            Get
                Return m_BillingCashTypeId
            End Get
            Set(ByVal value As Diamond.Common.Enums.Billing.BillingCashType)
                m_BillingCashTypeId = value
            End Set
        End Property

        Public Property IsCashIn() As Boolean
            Get
                Return m_IsCashIn
            End Get
            Set(ByVal value As Boolean)
                m_IsCashIn = value
            End Set
        End Property

        Public Property UseAdjustmentRules() As Boolean
            Get
                Return m_UseAdjustmentRules
            End Get
            Set(ByVal value As Boolean)
                m_UseAdjustmentRules = value
            End Set
        End Property

        Public Property PrintDescription() As String
            Get
                Return m_PrintDescription
            End Get
            Set(ByVal value As String)
                m_PrintDescription = value
            End Set
        End Property
    End Class

#End Region

End Namespace
