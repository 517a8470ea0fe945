' Holds one AdditionalInterestType row as a data-contract object made of an id, a category type
' id, several Boolean flags and an optional AcordCode. The DataRow and DataRowView constructors
' pass the row to GenericVersionObject. LoadObjectSpecificFromDataRow fills every field declared
' here from that row. It uses Convert for the ids and flags, so those columns may arrive as any
' convertible type.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AdditionalInterestType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AdditionalInterestTypeId")> Private m_AdditionalInterestTypeId As Integer
        ''' <summary>
        ''' The Boolean flags stay False on an instance built with the empty constructor until they
        ''' are loaded or set.
        ''' </summary>
        <DataMember(Name:="IsMortgagee")> Private m_IsMortgagee As Boolean
        <DataMember(Name:="IsLienholder")> Private m_IsLienholder As Boolean
        <DataMember(Name:="AddToClaim")> Private m_AddToClaim As Boolean
        <DataMember(Name:="AddToClaimReport")> Private m_AddToClaimReport As Boolean
        <DataMember(Name:="AdditionalInterestCategoryTypeId")> Private m_AdditionalInterestCategoryTypeId As Integer
        <DataMember(Name:="IsPremiumFinanceCompany")> Private m_IsPremiumFinanceCompany As Boolean
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String
        <DataMember(Name:="ForcePrint")> Private m_ForcePrint As Boolean
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' The optional acord_code is read first, and every other column is required. If a later
        ''' column throws, the object keeps the new AcordCode and whatever fields were assigned
        ''' before the failure.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' An absent column gives String.Empty, and a present DBNull also gives String.Empty
            ' through ToString.
            If (dr.Table.Columns.Contains("acord_code")) Then
                AcordCode = dr("acord_code").ToString
            Else
                AcordCode = String.Empty
            End If
            ' Convert.ToInt32 takes Int16, Int64, Decimal or numeric strings alike, so the string
            ' "12" gives 12. DBNull throws InvalidCastException.
            AdditionalInterestTypeId = Convert.ToInt32(dr("additionalinteresttype_id"))
            ' ismortgagee has no underscore while the other flag columns do, and the query must
            ' supply these exact names. Convert.ToBoolean passes a bit column through, turns
            ' integer 0 into False and 2 into True, and throws on DBNull.
            IsMortgagee = Convert.ToBoolean(dr("ismortgagee"))
            IsLienholder = Convert.ToBoolean(dr("is_lienholder"))
            AddToClaim = Convert.ToBoolean(dr("add_to_claim"))
            AddToClaimReport = Convert.ToBoolean(dr("add_to_claim_report"))
            AdditionalInterestCategoryTypeId = Convert.ToInt32(dr("additionalinterestcategorytype_id"))
            IsPremiumFinanceCompany = Convert.ToBoolean(dr("is_premium_finance_company"))
            ' ForcePrint is the last column read, so a missing force_print still leaves all the
            ' earlier flags assigned.
            ForcePrint = Convert.ToBoolean(dr("force_print"))
        End Sub

        Public Property AdditionalInterestTypeId() As Integer
            Get
                Return m_AdditionalInterestTypeId
            End Get
            Set(ByVal value As Integer)
                m_AdditionalInterestTypeId = value
            End Set
        End Property

        Public Property IsMortgagee() As Boolean
            Get
                Return m_IsMortgagee
            End Get
            Set(ByVal value As Boolean)
                m_IsMortgagee = value
            End Set
        End Property

        Public Property IsLienholder() As Boolean
            Get
                Return m_IsLienholder
            End Get
            Set(ByVal value As Boolean)
                m_IsLienholder = value
            End Set
        End Property

        Public Property AddToClaim() As Boolean
            Get
                Return m_AddToClaim
            End Get
            Set(ByVal value As Boolean)
                m_AddToClaim = value
            End Set
        End Property

        Public Property AddToClaimReport() As Boolean
            Get
                Return m_AddToClaimReport
            End Get
            Set(ByVal value As Boolean)
                m_AddToClaimReport = value
            End Set
        End Property

        Public Property AdditionalInterestCategoryTypeId() As Integer
            Get
                Return m_AdditionalInterestCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_AdditionalInterestCategoryTypeId = value
            End Set
        End Property

        Public Property IsPremiumFinanceCompany() As Boolean
            Get
                Return m_IsPremiumFinanceCompany
            End Get
            Set(ByVal value As Boolean)
                m_IsPremiumFinanceCompany = value
            End Set
        End Property

        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property
        Public Property ForcePrint() As Boolean
            Get
                Return m_ForcePrint
            End Get
            Set(ByVal value As Boolean)
                m_ForcePrint = value
            End Set
        End Property
    End Class
End Namespace
