' Joins a billing pay plan to a bill method version. It also carries a renewal pay plan id, a
' start date, an end date and a description, and it derives from InsTableObject instead of
' InsObject. Setters route through SetFieldValue with the property name. The description follows a
' write-and-restore cycle: blank text becomes Nothing before a write, and Nothing becomes
' String.Empty after a write and after a read. The DataFieldMissing attribute lists added_date.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' After the empty argument, DataTable lists two columns, billingpayplan_id and
    ''' billmethodversion_id, which are the columns of the first two fields below.
    ''' </summary>
    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "BillingPayPlanBillMethodVersion", "", "billingpayplan_id", "billmethodversion_id"), _
    DataFieldMissing("added_date")> _
    Public Class BillingPayplanBillMethodVersion : Inherits InsTableObject

#Region "Members"

        <DataField("billingpayplan_id"), DataMember(Name:="BillingPayplanId", EmitDefaultValue:=False)> _
        Protected m_BillingPayplanId As Integer

        <DataField("billmethodversion_id"), DataMember(Name:="BillMethodVersionId", EmitDefaultValue:=False)> _
        Protected m_BillMethodVersionId As Integer

        <DataField("renewalpayplan_id"), DataMember(Name:="RenewalPayplanId", EmitDefaultValue:=False)> _
        Protected m_RenewalPayplanId As Integer

        ''' <summary>
        ''' Date is a value type whose default is #1/1/0001#, so with EmitDefaultValue False an
        ''' unset start date is not written and reads back as that same minimum date.
        ''' </summary>
        <DataField("pay_plan_start_date"), DataMember(Name:="PayPlanStartDate", EmitDefaultValue:=False)> _
        Protected m_PayPlanStartDate As Date

        ''' <summary>
        ''' Follows the same default rule as the start date, and nothing in this class compares the
        ''' two dates.
        ''' </summary>
        <DataField("pay_plan_end_date"), DataMember(Name:="PayPlanEndDate", EmitDefaultValue:=False)> _
        Protected m_PayPlanEndDate As Date

        ''' <summary>
        ''' The contract member is named Dscr while the property is Description, so serialized data
        ''' carries the text under Dscr.
        ''' </summary>
        <DataField("dscr", True), DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
        Protected m_Description As String

#End Region 'Members

#Region "Properties"

        Public Property BillingPayplanId() As Integer
            Get
                Return m_BillingPayplanId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingPayplanId, value, "BillingPayplanId")
            End Set
        End Property

        Public Property BillMethodVersionId() As Integer
            Get
                Return m_BillMethodVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillMethodVersionId, value, "BillMethodVersionId")
            End Set
        End Property

        Public Property RenewalPayplanId() As Integer
            Get
                Return m_RenewalPayplanId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalPayplanId, value, "RenewalPayplanId")
            End Set
        End Property

        Public Property PayPlanStartDate() As Date
            Get
                Return m_PayPlanStartDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(m_PayPlanStartDate, value, "PayPlanStartDate")
            End Set
        End Property

        Public Property PayPlanEndDate() As Date
            Get
                Return m_PayPlanEndDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(m_PayPlanEndDate, value, "PayPlanEndDate")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property
        
#End Region 'Properties

#Region "Serialization"

    ''' <summary>
    ''' A whitespace-only value such as "   " is nulled here so the Dscr member is dropped from the
    ''' output.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
        End Sub

    ''' <summary>
    ''' Puts "" back after writing, so "   " comes back as "", and a description that was never set
    ''' also becomes "".
    ''' </summary>
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If IsNothing(m_Description) Then
            m_Description = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' The field has no initializer and the reader skips constructors, so a payload without Dscr
    ''' would leave Nothing here without this check.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If IsNothing(m_Description) Then
            m_Description = String.Empty
        End If
    End Sub

#End Region 'Serialization


    End Class
End Namespace
