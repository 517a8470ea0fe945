' Carries one summary row per policy: its id, current policy number, effective date, a count of
' incomplete items and the active image number, each field tied to a result column and a wire
' name. It derives from InsTableObject and has no DataTable attribute, so this class names no
' table or key of its own. Properties read fields directly and write through SetFieldValue with
' True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(PolicyChecklistItem))> _
    Public Class PolicyCheckListDashboard
        Inherits InsTableObject

#Region "Member Variable Declarations"
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' Read from the current_policy column; unlike the String fields in the other two classes,
        ''' it has no serialization callbacks, so Nothing is omitted while an empty string is still
        ''' written.
        ''' </summary>
        <DataField("current_policy"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String

        <DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime

        ''' <summary>
        ''' Taken as delivered, since this class counts nothing itself; a count of 0 is omitted from
        ''' the output.
        ''' </summary>
        <DataField("incomplete_count"), DataMember(Name:="IncompleteCount", EmitDefaultValue:=False)> _
        Protected m_IncompleteCount As Integer

        <DataField("activeimage_num"), DataMember(Name:="ActiveImageNumbe", EmitDefaultValue:=False)> _
        Protected m_ActiveImageNumber As Integer
#End Region

#Region "Public Property Declarations"

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property
        Public Property EffectiveDate() As InsDateTime
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property
        Public Property IncompleteCount() As Integer
            Get
                Return Me.m_IncompleteCount
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_IncompleteCount, value, "IncompleteCount", True)
            End Set
        End Property
        Public Property ActiveImageNumber() As Integer
            Get
                Return Me.m_ActiveImageNumber
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ActiveImageNumber, value, "ActiveImageNumber", True)
            End Set
        End Property
#End Region

    End Class

End Namespace
