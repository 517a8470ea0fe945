' One row of the entity search log, recording the search type and trigger, the policy, a value,
' the user, and the approval flag, date and approving user. The user ids each pair with a name
' field, UserName and ApprovedUserName, whose DataField has a second True argument that the id
' fields lack. Every setter goes through the inherited SetFieldValue, and the class holds no logic
' beyond storing these values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.FraudPrevention

Namespace Objects.FraudPrevention
<Serializable()> _
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention")> _
<Attributes.DataFieldMissing("added_date")> _
Public Class EntitySearchLogRecord
    Inherits InsTableObject

    ''' <summary>
    ''' Approved, ApprovedDate and ApprovedUserId are independent fields. Setting the flag does not
    ''' touch the date or the user, so each has to be assigned on its own.
    ''' </summary>
    <Attributes.DataField("approved")> <System.Runtime.Serialization.DataMember(Name:="Approved", EmitDefaultValue:=False)> Protected m_Approved As Boolean
    ''' <summary>
    ''' When unset this holds DateTime's default value, which EmitDefaultValue False leaves out of
    ''' serialized output. A record with no approval date set therefore sends no ApprovedDate.
    ''' </summary>
    <Attributes.DataField("approved_date")> <System.Runtime.Serialization.DataMember(Name:="ApprovedDate", EmitDefaultValue:=False)> Protected m_ApprovedDate As DateTime
    <Attributes.DataField("approved_users_id")> <System.Runtime.Serialization.DataMember(Name:="ApprovedUserId", EmitDefaultValue:=False)> Protected m_ApprovedUserId As Integer
    <Attributes.DataField("approved_users_name", True)> <System.Runtime.Serialization.DataMember(Name:="ApprovedUserName", EmitDefaultValue:=False)> Protected m_ApprovedUserName As String
    ''' <summary>
    ''' The wire name is LogId while the column is fraudpreventionentitysearchlog_id. The two
    ''' attributes set these names independently, so a rename has to consider both.
    ''' </summary>
    <Attributes.DataField("fraudpreventionentitysearchlog_id")> <System.Runtime.Serialization.DataMember(Name:="LogId", EmitDefaultValue:=False)> Protected m_LogId As Integer
    <Attributes.DataField("policy_id")> <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
    <Attributes.DataField("fraudpreventionsearchtriggertype_id")> <System.Runtime.Serialization.DataMember(Name:="SearchTriggerTypeId", EmitDefaultValue:=False)> Protected m_SearchTriggerTypeId As SearchTriggerType
    ''' <summary>
    ''' Uses the same EntitySearchType as EntitySearch.SearchTypeId. Together with
    ''' SearchTriggerTypeId it maps to the two columns listed in EntitySearch's DataTable attribute.
    ''' </summary>
    <Attributes.DataField("fraudpreventionentitysearchtype_id")> <System.Runtime.Serialization.DataMember(Name:="SearchTypeId", EmitDefaultValue:=False)> Protected m_SearchTypeId As EntitySearchType
    ''' <summary>
    ''' Maps to the added_users_id column, not to a users_id column, and is a separate value from
    ''' ApprovedUserId.
    ''' </summary>
    <Attributes.DataField("added_users_id")> <System.Runtime.Serialization.DataMember(Name:="UserId", EmitDefaultValue:=False)> Protected m_UserId As Integer
    ''' <summary>
    ''' Carries the second True DataField argument, the same as approved_users_name above, unlike
    ''' the id fields.
    ''' </summary>
    <Attributes.DataField("users_name", True)> <System.Runtime.Serialization.DataMember(Name:="UserName", EmitDefaultValue:=False)> Protected m_UserName As String
    ''' <summary>
    ''' Kept as a String whatever the search type. Nothing is the default and is omitted from
    ''' serialized output, while an empty string is written.
    ''' </summary>
    <Attributes.DataField("value")> <System.Runtime.Serialization.DataMember(Name:="Value", EmitDefaultValue:=False)> Protected m_Value As String

#Region " CONSTRUCTORS "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " PUBLIC PROPERTIES "

    Public Property Approved() As Boolean
        Get
            Return m_Approved
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Approved, value, "Approved", True)
        End Set
    End Property

    Public Property ApprovedDate() As DateTime
        Get
            Return m_ApprovedDate
        End Get
        Set(ByVal value As DateTime)
            SetFieldValue(m_ApprovedDate, value, "ApprovedDate", True)
        End Set
    End Property

    Public Property ApprovedUserId() As Integer
        Get
            Return m_ApprovedUserId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ApprovedUserId, value, "ApprovedUserId", True)
        End Set
    End Property

    Public Property ApprovedUserName() As String
        Get
            Return m_ApprovedUserName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ApprovedUserName, value, "ApprovedUserName", True)
        End Set
    End Property

    Public Property LogId() As Integer
        Get
            Return m_LogId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_LogId, value, "LogId", True)
        End Set
    End Property

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyId, value, "PolicyId", True)
        End Set
    End Property

    Public Property SearchTriggerTypeId() As SearchTriggerType
        Get
            Return m_SearchTriggerTypeId
        End Get
        Set(ByVal value As SearchTriggerType)
            SetFieldValue(m_SearchTriggerTypeId, value, "SearchTriggerTypeId", True)
        End Set
    End Property

    Public Property SearchTypeId() As EntitySearchType
        Get
            Return m_SearchTypeId
        End Get
        Set(ByVal value As EntitySearchType)
            SetFieldValue(m_SearchTypeId, value, "SearchTypeId", True)
        End Set
    End Property

    Public Property UserId() As Integer
        Get
            Return m_UserId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_UserId, value, "UserId", True)
        End Set
    End Property

    Public Property UserName() As String
        Get
            Return m_UserName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_UserName, value, "UserName", True)
        End Set
    End Property

    Public Property Value() As String
        Get
            Return m_Value
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Value, value, "Value", True)
        End Set
    End Property

#End Region

End Class
End Namespace
