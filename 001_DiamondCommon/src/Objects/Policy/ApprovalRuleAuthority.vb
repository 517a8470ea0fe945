' Links one approval rules id to one authority id as a serializable data contract built on
' InsObject. Each integer maps to a column through DataField and to a contract name through
' DataMember. Both setters pass through the inherited SetFieldValue with the property's name.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
    DataTable("connection_company", "ApprovalRulesAuthorityLink", "", {"approvalrules_id", "authority_id"})>
    Public Class ApprovalRuleAuthority
        Inherits InsObject

#Region "Fields"

        <DataField("approvalrules_id"), DataMember(Name:="ApprovalRulesId", EmitDefaultValue:=False)>
        Protected m_ApprovalRulesId As Integer

        ''' <summary>
        ''' Unlike ApprovalRulesId, this member is emitted even when zero, so a zero authority id
        ''' still appears in the output.
        ''' </summary>
        <DataField("authority_id"), DataMember(Name:="AuthorityID", EmitDefaultValue:=True)>
        Protected m_AuthorityID As Integer

#End Region

        Public Sub New()
        End Sub


#Region "Properties"

        Public Property ApprovalRulesId() As Integer
            Get
                Return m_ApprovalRulesId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ApprovalRulesId, value, "ApprovalRulesId")
            End Set
        End Property
        Public Property AuthorityID() As Integer
            Get
                Return m_AuthorityID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AuthorityID, value, "AuthorityID")
            End Set
        End Property

#End Region

    End Class

End Namespace
