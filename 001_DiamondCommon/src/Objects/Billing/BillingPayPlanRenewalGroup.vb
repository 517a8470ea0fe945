' Represents a pay-plan renewal group as an integer id plus a description. It is tagged with the
' BillingPayPlanRenewalGroup table under Connection_Company, with billingpayplanrenewalgroup_id as
' its key column. The three serialization callbacks keep the description non-null in memory while
' leaving blank text out of the contract. Before writing, whitespace becomes Nothing. After
' writing, and again after reading, Nothing becomes String.Empty.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Billing

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingPayPlanRenewalGroup", "billingpayplanrenewalgroup_id", New String() {"billingpayplanrenewalgroup_id"})>
    <DataLoader("Connection_Company", "BillingPayPlanRenewalGroup")>
    <DataFieldMissing("added_date")>
    Public Class BillingPayPlanRenewalGroup
        Inherits InsTableObject

#Region "Class Fields"

        <DataField("billingpayplanrenewalgroup_id")>
        <DataMember(Name:="BillingPayPlanRenewalGroupId", EmitDefaultValue:=False)>
        Private m_BillingPayPlanRenewalGroupId As Integer


        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String = String.Empty

#End Region

        ''' <summary>
        ''' Example: a description of "  " is set to Nothing, so EmitDefaultValue:=False drops it.
        ''' OnSerializedMethod then sets it to String.Empty rather than back to "  ", so serializing
        ''' replaces a whitespace-only description with an empty one.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A payload without Description leaves the field Nothing, because deserialization does not
        ''' run the field initializer. This callback restores String.Empty. All three callbacks
        ''' assign the field directly instead of going through SetFieldValue.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

#Region "Class Properties"

        Public Property BillingPayPlanRenewalGroupId() As Int32
            Get
                Return m_BillingPayPlanRenewalGroupId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingPayPlanRenewalGroupId, value, "BillingPayPlanRenewalGroupId")
            End Set
        End Property


        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

#End Region

    End Class
End Namespace
