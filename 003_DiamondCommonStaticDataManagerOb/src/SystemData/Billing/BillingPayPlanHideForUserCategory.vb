' Holds one row that ties a billing pay plan id, a CompanyStateLobId and a user category id
' together, built from a DataRow or DataRowView handed to GenericSystemObject. The
' LoadObjectSpecificFromDataRow override copies the three integer columns into properties, and
' those properties are backed by DataMember fields that carry the values through serialization.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BillingPayPlanHideForUserCategory
        Inherits GenericSystemObject

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region "Properties"
        ''' <summary>
        ''' These three private fields carry the DataMember attributes, so the serializer writes the
        ''' fields and not the properties. The Name values fix the serialized element names.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanId")> Private m_BillingPayPlanId As Integer
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
        <DataMember(Name:="UserCategoryId")> Private m_UserCategoryId As Integer
#Region "Construction"
#End Region

#Region "Support"
        ''' <summary>
        ''' All three columns must be present and non-null. A missing column name makes the row
        ''' indexer raise ArgumentException, and CInt on DBNull throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            BillingPayPlanId = CInt(dr("billingpayplan_id"))
            CompanyStateLobId = CInt(dr("companystatelob_id"))
            UserCategoryId = CInt(dr("usercategory_id"))

        End Sub
#End Region
        Public Property BillingPayPlanId() As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(ByVal value As Integer)
                m_BillingPayPlanId = value
            End Set
        End Property
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property
        Public Property UserCategoryId() As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal value As Integer)
                m_UserCategoryId = value
            End Set
        End Property
#End Region
    End Class
End Namespace
