Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Billing

    ''' <summary>
    ''' Each instance is one row linking a billing pay plan to a billing pay plan renewal group; the
    ''' DataTable attribute lists both id columns together, and DataFieldMissing names added_date, a
    ''' column this table's field map leaves out.
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingPayPlanBillingPayPlanRenewalGroupLink", Nothing, New String() {"billingpayplanrenewalgroup_id", "billingpayplan_id"})>
    <DataLoader("Connection_Company", "BillingPayPlanBillingPayPlanRenewalGroupLink")>
    <DataFieldMissing("added_date")>
    Public Class BillingPayPlanRenewalGroupLinks
        Inherits InsTableObject

#Region "Class Fields"

        ''' <summary>
        ''' Both key parts use EmitDefaultValue False, so a 0 id is omitted when serialized and
        ''' reads back as 0.
        ''' </summary>
        <DataField("billingpayplanrenewalgroup_id")>
        <DataMember(Name:="BillingPayPlanRenewalGroupId", EmitDefaultValue:=False)>
        Private m_BillingPayPlanRenewalGroupId As Integer


        ''' <summary>
        ''' Pairs with the renewal group id above; these are the two columns listed in the class's
        ''' DataTable attribute.
        ''' </summary>
        <DataField("billingpayplan_id")>
        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)>
        Private m_BillingPayPlanId As Integer

#End Region


#Region "Class Properties"

        Public Property BillingPayPlanRenewalGroupId As Integer
            Get
                Return m_BillingPayPlanRenewalGroupId
            End Get
            Set(value As Integer)
                ' Assignment goes through the inherited SetFieldValue with the property name
                ' instead of writing the field directly, and the same pattern holds for
                ' BillingPayPlanId below.
                SetFieldValue(m_BillingPayPlanRenewalGroupId, value, "BillingPayPlanRenewalGroupId")
            End Set
        End Property

        Public Property BillingPayPlanId As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(value As Integer)
                ' Changing either id points this link at a different pay plan or group pairing.
                SetFieldValue(m_BillingPayPlanId, value, "BillingPayPlanId")
            End Set
        End Property

#End Region

    End Class
End Namespace
