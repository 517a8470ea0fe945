' Links a form version id to a rules id, with a rule type id and a certified-mail flag, all read
' from a data row. The view constructor passes its underlying Row, and all three constructors end
' in the base constructor. The override converts all four columns with Convert, so each column
' must be present and non-null. The backing fields are Protected, so subclasses can set them
' without the setters, and each is marked EmitDefaultValue False.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()>
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")>
    Public Class FormVersionRulesLink
        Inherits GenericSystemObject

#Region " Constructors "
        Public Sub New()
            MyBase.new()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Convert.ToInt32 throws InvalidCastException on DBNull and parses numeric strings, so
            ' "12" gives 12.
            Me.FormVersionId = Convert.ToInt32(dr("formversion_id"))
            Me.RulesId = Convert.ToInt32(dr("rules_id"))
            Me.FormRuleTypeId = Convert.ToInt32(dr("formruletype_id"))
            Me.IsCertifiedMail = Convert.ToBoolean(dr("is_certified_mail"))
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue False, a value of 0 is left out of serialized output. A receiver
        ''' then leaves the field at 0, so zero round-trips but looks the same as an omitted member.
        ''' </summary>
        <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
        Protected m_FormVersionId As Integer

        Public Property FormVersionId() As Integer
            Get
                Return Me.m_FormVersionId
            End Get
            Set(ByVal value As Integer)
                Me.m_FormVersionId = value
            End Set
        End Property

        <DataMember(Name:="RulesId", EmitDefaultValue:=False)>
        Protected m_RulesId As Integer

        Public Property RulesId() As Integer
            Get
                Return Me.m_RulesId
            End Get
            Set(ByVal value As Integer)
                Me.m_RulesId = value
            End Set
        End Property

        <DataMember(Name:="FormRuleTypeId", EmitDefaultValue:=False)>
        Protected m_FormRuleTypeId As Integer

        Public Property FormRuleTypeId() As Integer
            Get
                Return Me.m_FormRuleTypeId
            End Get
            Set(value As Integer)
                Me.m_FormRuleTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' The same rule applies to the Boolean: False is never written, so only True appears in
        ''' serialized data.
        ''' </summary>
        <DataMember(Name:="IsCertifiedMail", EmitDefaultValue:=False)>
        Protected m_IsCertifiedMail As Boolean

        Public Property IsCertifiedMail() As Boolean
            Get
                Return Me.m_IsCertifiedMail
            End Get
            Set(value As Boolean)
                Me.m_IsCertifiedMail = value
            End Set
        End Property
    End Class
End Namespace
