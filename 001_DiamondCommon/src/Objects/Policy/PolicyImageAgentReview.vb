' Holds a review number, a user id and an approval date as a table-mapped,
' data-contract-serializable policy object, with every setter routed through the inherited
' SetFieldValue.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy
    ''' <summary>
    ''' Unlike the other classes here, the DataTable lists policyimageagentreview_num, users_id and
    ''' approved_date rather than policy_id and policyimage_num, and the DataMember attributes leave
    ''' EmitDefaultValue at its default of True, so zero ids and an unset Date are still written.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "PolicyImageAgentReview", "", "policyimageagentreview_num", "users_id", "approved_date"), _
    DataFieldMissing("pcadded_date", "added_date")> _
    Public Class PolicyImageAgentReview
        Inherits InsPolicyObject

        ''' <summary>
        ''' policyimageagentreview_num
        ''' </summary>
        <DataField("policyimageagentreview_num")> _
        <DataMember(Name:="PolicyImageAgentReviewNum")> _
        Protected m_PolicyImageAgentReviewNum As Integer

        '''<summary>
        '''users_id
        '''</summary>
        <DataField("users_id")> _
        <DataMember(Name:="UsersId")> _
        Protected m_UsersId As Integer

        ''' <summary>
        ''' approved_date
        ''' </summary>
        <DataField("approved_date")> _
        <DataMember(Name:="ApprovedDate")> _
        Protected m_ApprovedDate As Date

        Public Property PolicyImageAgentReviewNum() As Integer
            Get
                Return m_PolicyImageAgentReviewNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyImageAgentReviewNum, Value, "PolicyImageAgentReviewNum", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        ''' <summary>
        ''' An unset ApprovedDate holds the default Date value, and that value is serialized as is
        ''' rather than omitted.
        ''' </summary>
        Public Property ApprovedDate() As Date
            Get
                Return m_ApprovedDate
            End Get
            Set(ByVal Value As Date)
                SetFieldValue(m_ApprovedDate, Value, "ApprovedDate", True)
            End Set
        End Property

    End Class


End Namespace
