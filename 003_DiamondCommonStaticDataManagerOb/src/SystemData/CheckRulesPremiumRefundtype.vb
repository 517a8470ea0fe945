' Maps one check rules premium refund type row to a serializable object. It carries the base
' fields, an integer id from checkrulespremiumrefundtype_id, and a rule type description copied
' from the dscr column.
Imports System.Runtime.Serialization


Imports Diamond.Common.Objects


Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class CheckRulesPremiumRefundtype
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' A Nothing view throws NullReferenceException at drv.Row.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CheckRulesPremiumRefundtypeId = dr("checkrulespremiumrefundtype_id")
            ' The dscr value is assigned to a String property, so DBNull throws
            ' InvalidCastException.
            RuleTypeDescription = dr("dscr")
        End Sub

        <DataMember(Name:="CheckRulesPremiumRefundtypeId")> _
        Private m_CheckRulesPremiumRefundtypeId As Integer
        ''' <summary>
        ''' get/set the checkrulespremiumrefundtype id
        ''' </summary>
        Public Property CheckRulesPremiumRefundtypeId() As Integer
            Get
                Return m_CheckRulesPremiumRefundtypeId
            End Get
            Set(ByVal Value As Integer)
                m_CheckRulesPremiumRefundtypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' The description is kept in this class's own field and serialized as RuleTypeDescription,
        ''' separate from whatever the base class stores.
        ''' </summary>
        <DataMember(Name:="RuleTypeDescription")> _
        Private m_RuleTypeDescription As String
        Public Property RuleTypeDescription() As String
            Get
                Return (m_RuleTypeDescription)
            End Get
            Set(ByVal Value As String)
                m_RuleTypeDescription = Value
            End Set
        End Property

    End Class
End Namespace
