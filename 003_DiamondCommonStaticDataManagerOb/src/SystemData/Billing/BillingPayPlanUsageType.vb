' Holds one pay plan usage type lookup row. GenericDescriptionSystemObject receives the row from
' each constructor, and the LoadObjectSpecificFromDataRow override adds the byte id from
' billingpayplanusagetype_id.
Imports System.Runtime.Serialization

Namespace SystemData.Billing


    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BillingPayPlanUsageType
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

#Region "Properties"
        ''' <summary>
        ''' The data contract serializer writes this private field, not the property, under the name
        ''' BillingPayPlanUsageTypeId.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanUsageTypeId")> _
       Private m_BillingPayPlanUsageTypeId As Byte

#Region "Construction"
#End Region

#Region "Support"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' CByte fails on DBNull with InvalidCastException and on ids above 255 with
            ' OverflowException.
            BillingPayPlanUsageTypeId = CByte(dr("billingpayplanusagetype_id"))

        End Sub
#End Region

        Public Property BillingPayPlanUsageTypeId() As Byte
            Get
                Return m_BillingPayPlanUsageTypeId
            End Get
            Set(ByVal value As Byte)
                m_BillingPayPlanUsageTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
