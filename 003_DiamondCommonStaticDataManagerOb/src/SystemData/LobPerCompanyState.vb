' Carries a lob's id, name, identifier, category, claim clue type, renewal group and three flags,
' together with the company_id and state_id of the row it was read from. Unlike the other lookups,
' it inherits GenericSystemObject, and each field sits directly beside its property. A DataRow or
' DataRowView is handed to the base constructor. LoadObjectSpecificFromDataRow then fills all
' eleven properties, using ToString for the two text columns, Convert.ToBoolean for the three
' flags and implicit conversion for the integers.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LobPerCompanyState
        Inherits GenericSystemObject

#Region " Interface "

#Region "Constructors by DataRowView/DataRow"
        ''' <summary>
        ''' Leaves the ids and RenewalGroup at 0, the strings at Nothing and the flags False.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Passes the view's Row to the same base constructor as the DataRow overload.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The integer columns lob_id, claimcluetype_id, lobcategory_id, company_id, state_id
            ' and renewal_group convert implicitly and throw InvalidCastException on DBNull, so
            ' every loaded row must have them populated.
            Me.LobId = dr.Item("lob_id")
            ' lobname and identifier go through ToString, which turns DBNull into an empty string.
            Me.LobName = dr.Item("lobname").ToString
            Me.ClaimClueTypeId = dr.Item("claimcluetype_id")
            Me.Identifier = dr.Item("identifier").ToString
            ' Convert.ToBoolean accepts a boolean value, a number (0 is False, anything else True)
            ' or the strings True and False. DBNull throws InvalidCastException and any other
            ' string throws FormatException, so the three flag columns must be non-null.
            Me.ExcludeFromCoveragePlans = Convert.ToBoolean(dr.Item("excludefromcoverageplans"))
            Me.LobCategoryId = dr.Item("lobcategory_id")
            Me.CompanyId = dr.Item("company_id")
            Me.StateId = dr.Item("state_id")
            Me.Auditable = Convert.ToBoolean(dr.Item("auditable"))
            Me.RenewalGroup = dr.Item("renewal_group")
            Me.BypassPolicyNumberValidationAtNewBusiness = Convert.ToBoolean(dr.Item("bypass_policy_number_validation_at_newbusiness"))
        End Sub

#Region " Public Properties "

#End Region

#End Region

#Region " Private Members "

        ''' <summary>
        ''' Unique numeric Identifier for this LOB.
        ''' </summary>
        <DataMember(Name:="LobId")> _
        Private m_LobId As Integer
        ''' <summary>
        ''' The DataMember sits on the private field, so the serialized name is LobId and the
        ''' property itself is not part of the contract.
        ''' </summary>
        Public Property LobId As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(value As Integer)
                Me.m_LobId = value
            End Set
        End Property

        ''' <summary>
        ''' Lob description.
        ''' </summary>
        <DataMember(Name:="LobName")> _
        Private m_LobName As String
        Public Property LobName As String
            Get
                Return Me.m_LobName
            End Get
            Set(value As String)
                Me.m_LobName = value
            End Set
        End Property

        <DataMember(Name:="ClaimClueTypeId")> _
        Private m_ClaimClueTypeId As Integer
        Public Property ClaimClueTypeId As Integer
            Get
                Return Me.m_ClaimClueTypeId
            End Get
            Set(value As Integer)
                Me.m_ClaimClueTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Unique Alphanumeric Identifier for the LOB.
        ''' </summary>
        <DataMember(Name:="Identifier")> _
        Private m_Identifier As String
        Public Property Identifier As String
            Get
                Return Me.m_Identifier
            End Get
            Set(value As String)
                Me.m_Identifier = value
            End Set
        End Property

        <DataMember(Name:="ExcludeFromCoveragePlans")> _
        Private m_ExcludeFromCoveragePlans As Boolean
        Public Property ExcludeFromCoveragePlans As Boolean
            Get
                Return Me.m_ExcludeFromCoveragePlans
            End Get
            Set(value As Boolean)
                Me.m_ExcludeFromCoveragePlans = value
            End Set
        End Property

        <DataMember(Name:="LobCategoryId")> _
        Private m_LobCategoryId As Integer
        Public Property LobCategoryId As Integer
            Get
                Return Me.m_LobCategoryId
            End Get
            Set(value As Integer)
                Me.m_LobCategoryId = value
            End Set
        End Property

        ''' <summary>
        ''' CompanyId and StateId come from the same row as the lob fields, so each object describes
        ''' one lob for one company and state pair.
        ''' </summary>
        <DataMember(Name:="CompanyId")> _
        Private m_CompanyId As Integer
        Public Property CompanyId As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(value As Integer)
                Me.m_CompanyId = value
            End Set
        End Property

        <DataMember(Name:="StateId")> _
        Private m_StateId As Integer
        Public Property StateId As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(value As Integer)
                Me.m_StateId = value
            End Set
        End Property

        <DataMember(Name:="Auditable")> _
        Private m_Auditable As Boolean
        Public Property Auditable As Boolean
            Get
                Return Me.m_Auditable
            End Get
            Set(value As Boolean)
                Me.m_Auditable = value
            End Set
        End Property

        <DataMember(Name:="RenewalGroup")> _
        Private m_RenewalGroup As Integer
        Public Property RenewalGroup As Integer
            Get
                Return Me.m_RenewalGroup
            End Get
            Set(value As Integer)
                Me.m_RenewalGroup = value
            End Set
        End Property

        ''' <summary>
        ''' Read through Convert.ToBoolean from bypass_policy_number_validation_at_newbusiness.
        ''' Nothing in this class acts on the value.
        ''' </summary>
        <DataMember(Name:="BypassPolicyNumberValidationAtNewBusiness")> _
        Private m_BypassPolicyNumberValidationAtNewBusiness As Boolean
        Public Property BypassPolicyNumberValidationAtNewBusiness As Boolean
            Get
                Return Me.m_BypassPolicyNumberValidationAtNewBusiness
            End Get
            Set(value As Boolean)
                Me.m_BypassPolicyNumberValidationAtNewBusiness = value
            End Set
        End Property


#End Region

    End Class

End Namespace
