' Represents one billing reason row as a serializable object with an enum-typed reason id, an
' integer adjustment id and a Boolean status. The loading override reads the three columns in
' order, so a DBNull in a later column throws after the earlier properties are already set.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing

Namespace SystemData.Billing
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class Reason
        Inherits GenericDescriptionSystemObject

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BillingReasonId = dr("billingreason_id")
            BillingAdjustmentId = dr("billingadjustment_id")
            ' Convert.ToBoolean maps numbers by whether they are nonzero, so 1 gives True and 0
            ' gives False. Strings must read True or False, and DBNull throws.
            Status = Convert.ToBoolean(dr("status"))
        End Sub

        ''' <summary>
        ''' The field is stored as Integer while the property exposes BillingReason. The serialized
        ''' member therefore carries the plain number, and the getter casts it back on each read.
        ''' </summary>
        <DataMember(Name:="BillingReasonId")> _
        Private m_BillingReasonId As Integer
        ''' <summary>
        ''' The billing reason id
        ''' </summary>
        Public Property BillingReasonId() As BillingReason
            Get
                Return CType(m_BillingReasonId, BillingReason)
            End Get
            Set(ByVal Value As BillingReason)
                m_BillingReasonId = Value
            End Set
        End Property

        <DataMember(Name:="BillingAdjustmentId")> _
        Private m_BillingAdjustmentId As Integer
        Public Property BillingAdjustmentId() As Integer
            Get
                Return m_BillingAdjustmentId
            End Get
            Set(ByVal Value As Integer)
                m_BillingAdjustmentId = Value
            End Set
        End Property

        <DataMember(Name:="Status")> _
        Private m_Status As Boolean
        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal Value As Boolean)
                m_Status = Value
            End Set
        End Property
    End Class
End Namespace
