' Holds one state filing type lookup row and types its id as the billing state filing enum. The
' constructors pass the row to GenericDescriptionSystemObject, and LoadObjectSpecificFromDataRow
' casts billingstatefilingtype_id into that enum.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class BillingStateFilingType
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

        ''' <summary>
        ''' Serialized as BillingStateFilingType, without the ID suffix the property has, so the
        ''' serialized member name and the property name differ.
        ''' </summary>
        <DataMember(Name:="BillingStateFilingType")> _
        Private m_BillingStateFilingTypeID As Diamond.Common.Enums.Billing.BillingStateFilingType

#Region "Support"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CType to an enum accepts any number of the underlying type, even one with no named
            ' member. DBNull throws InvalidCastException.
            BillingStateFilingTypeID = CType(dr("billingstatefilingtype_id"), Diamond.Common.Enums.Billing.BillingStateFilingType)
        End Sub
#End Region

        Public Property BillingStateFilingTypeID() As Diamond.Common.Enums.Billing.BillingStateFilingType
            Get
                Return m_BillingStateFilingTypeID
            End Get
            Set(ByVal value As Diamond.Common.Enums.Billing.BillingStateFilingType)
                m_BillingStateFilingTypeID = value
            End Set
        End Property
#End Region

    End Class

End Namespace
