' Maps one row of a link table joining a billing pay plan, a bill method version and a user type,
' with one ViewableOnEdit flag per combination. Each property setter passes through the inherited
' SetFieldValue with its property name. Because every DataMember sets EmitDefaultValue False, zero
' ids and a False flag are left out when serialized and read back as defaults.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' The DataTable attribute lists three key columns, so each pay plan, bill method version and
    ''' user type combination identifies a single row.
    ''' </summary>
    <Serializable(), _
        DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
        DataTable("Connection_Company", "BillingPayPlanBillMethodVersionUserTypeLink", "", "billingpayplan_id", "billmethodversion_id", "usertype_id"), _
        DataFieldMissing("added_date") _
        > Public Class BillingPayPlanBillMethodVersionUserTypeLink : Inherits InsTableObject
        <DataField("billingpayplan_id"), _
           DataMember(Name:="BillingPayplanId", EmitDefaultValue:=False) _
           > Protected m_BillingPayplanId As Integer

        <DataField("billmethodversion_id"), _
           DataMember(Name:="BillMethodVersionId", EmitDefaultValue:=False) _
           > Protected m_BillMethodVersionId As Integer

        <DataField("usertype_id"), _
           DataMember(Name:="UserTypeId", EmitDefaultValue:=False) _
           > Protected m_UserTypeId As Integer

        ''' <summary>
        ''' ViewableOnEdit is the only field that is not a key column. False is its default and is
        ''' not written when serialized.
        ''' </summary>
        <DataField("viewable_on_edit"), _
           DataMember(Name:="ViewableOnEdit", EmitDefaultValue:=False) _
           > Protected m_ViewableOnEdit As Boolean

        Public Property BillingPayplanId As Integer
            Get
                Return m_BillingPayplanId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingPayplanId, Value, "BillingPayplanId", True)
            End Set
        End Property

        Public Property BillMethodVersionId As Integer
            Get
                Return m_BillMethodVersionId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_BillMethodVersionId, Value, "BillMethodVersionId", True)
            End Set
        End Property

        Public Property UserTypeId As Integer
            Get
                Return m_UserTypeId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_UserTypeId, Value, "UserTypeId", True)
            End Set
        End Property

        Public Property ViewableOnEdit As Boolean
            Get
                Return m_ViewableOnEdit
            End Get

            Set(ByVal Value As Boolean)
                SetFieldValue(m_ViewableOnEdit, Value, "ViewableOnEdit", True)
            End Set
        End Property


    End Class
End Namespace
