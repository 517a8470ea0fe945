' Holds one pay plan agency type lookup row and adds a byte id to what
' GenericDescriptionSystemObject holds. Each constructor hands its row to the base, with the
' DataRowView overload passing on the view's Row. The LoadObjectSpecificFromDataRow override fills
' the id from the billingpayplanagencytype_id column.
Imports System.Runtime.Serialization

Namespace SystemData.Billing


    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BillingPayPlanAgencyType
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
        ''' BillingPayPlanAgencyTypeId. Changing that Name changes the serialized element name.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanAgencyTypeId")> Private m_BillingPayPlanAgencyTypeId As Byte

#Region "Construction"
#End Region

#Region "Support"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' CByte throws InvalidCastException on DBNull and OverflowException for ids outside 0
            ' to 255, for example 300.
            BillingPayPlanAgencyTypeId = CByte(dr("billingpayplanagencytype_id"))

        End Sub
#End Region
        Public Property BillingPayPlanAgencyTypeId() As Byte
            Get
                Return m_BillingPayPlanAgencyTypeId
            End Get
            Set(ByVal value As Byte)
                m_BillingPayPlanAgencyTypeId = value
            End Set
        End Property
#End Region

    End Class

End Namespace
