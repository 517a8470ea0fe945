' Represents one row linking a billing pay plan to an agency, keyed by the pair of ids listed in
' the DataTable attribute, and carries the pay plan's description alongside. Each property reads
' its private field directly and sends writes through the inherited SetFieldValue helper, so the
' same fields back both the column mapping and the data contract.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

#Region " BillingPayPlanAgencyLink Class "

    ''' <summary>
    ''' BillingPayPlanAgencyLink object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <System.Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingPayPlanAgencyLink", Nothing, "billingpayplan_id", "agency_id")>
    Public Class BillingPayPlanAgencyLink : Inherits InsObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' EmitDefaultValue:=False leaves members at their default out of the serialized output, so
        ''' an id of 0 is not written and reads back as 0.
        ''' </summary>
        <DataField("billingpayplan_id")>
        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)>
        Private m_BillingPayPlanId As Int32
        <DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Int32
        <DataField("billingpayplandscr", True)>
        <DataMember(Name:="BillingPayPlanDscr", EmitDefaultValue:=False)>
        Private m_BillingPayPlanDscr As String

#End Region

#Region " Class Property Declarations "

        Public Property BillingPayPlanId() As Int32
            Get
                Return Me.m_BillingPayPlanId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Me.m_BillingPayPlanId, Value, "BillingPayPlanId", True)
            End Set
        End Property
        Public Property AgencyId() As Int32
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Me.m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property
        Public Property BillingPayPlanDscr() As String
            Get
                Return Me.m_BillingPayPlanDscr
            End Get
            Set(ByVal Value As String)
                ' A Nothing description is left out of the serialized output because of
                ' EmitDefaultValue:=False and stays Nothing after deserializing; this class has no
                ' callbacks that turn it into an empty string.
                SetFieldValue(Me.m_BillingPayPlanDscr, Value, "BillingPayPlanDscr", True)
            End Set
        End Property

#End Region

#Region " Class Method Declarations "


#End Region

    End Class

#End Region

End Namespace
