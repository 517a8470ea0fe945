' Describes how one claim transaction category and type pair links to other pairs: an offset pair,
' a reinstate pair and a closed offset pair. It also holds a sort order, an enabled flag and three
' display or download flags. Each linked pair is held as a category id and a type id side by side.
' Rows come in through constructors that hand the DataRow or DataRowView to GenericVersionObject,
' and the load override copies thirteen columns into the properties, whose backing fields form the
' serialized data contract.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ClaimTransactionCategoryVersionType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        ''' <summary>
        ''' The first two fields are Private, but the rest are Protected, so a derived class can
        ''' write them directly and skip the property setters.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionCategoryId")> _
        Private m_ClaimTransactionCategoryId As Integer
        <DataMember(Name:="ClaimTransactionTypeId")> _
        Private m_ClaimTransactionTypeId As Integer
        ''' <summary>
        ''' Each half of a linked pair is its own column and its own data member, and it holds 0
        ''' until it is loaded or set.
        ''' </summary>
        <DataMember(Name:="OffsetClaimTransactionCategoryId")> _
        Protected m_OffsetClaimTransactionCategoryId As Integer
        <DataMember(Name:="OffsetClaimTransactionTypeId")> _
        Protected m_OffsetClaimTransactionTypeId As Integer
        <DataMember(Name:="ReinstateClaimTransactionCategoryId")> _
        Protected m_ReinstateClaimTransactionCategoryId As Integer
        <DataMember(Name:="ReinstateClaimTransactionTypeId")> _
        Protected m_ReinstateClaimTransactionTypeId As Integer
        <DataMember(Name:="ClosedOffsetClaimTransactionCategoryId")> _
        Protected m_ClosedOffsetClaimTransactionCategoryId As Integer
        <DataMember(Name:="ClosedOffsetClaimTransactionTypeId")> _
        Protected m_ClosedOffsetClaimTransactionTypeId As Integer
        <DataMember(Name:="SortOrder")> _
        Protected m_SortOrder As Integer
        <DataMember(Name:="Enabled")> _
        Protected m_Enabled As Boolean
        ''' <summary>
        ''' These three members use snake_case wire names, unlike the rest, so serialized messages
        ''' carry keys such as display_ach_indicator, and any client reading the contract depends on
        ''' those exact strings.
        ''' </summary>
        <DataMember(Name:="display_advanced_pay_combo")> _
        Protected m_DisplayAdvancedPayCombo As Boolean
        <DataMember(Name:="display_ach_indicator")> _
        Protected m_DisplayACHIndicator As Boolean
        <DataMember(Name:="include_in_download")> _
        Protected m_IncludeInDownload As Boolean
#End Region

        ''' <summary>
        ''' Leaves all ids and SortOrder at 0 and all four flags False.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Columns are read in a different order from the field declarations, which works because
        ''' each assignment stands alone. If one assignment throws, the properties assigned before
        ''' it keep their new values.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimTransactionCategoryId = dr("claimtransactioncategory_id")
            ClaimTransactionTypeId = dr("claimtransactiontype_id")
            OffsetClaimTransactionCategoryId = dr("offset_claimtransactioncategory_id")
            OffsetClaimTransactionTypeId = dr("offset_claimtransactiontype_id")
            ' Enabled goes through Convert.ToBoolean, so 1 becomes True and 0 becomes False, while
            ' DBNull throws InvalidCastException.
            Enabled = Convert.ToBoolean(dr("enabled"))
            ReinstateClaimTransactionCategoryId = dr("reinstate_claimtransactioncategory_id")
            ReinstateClaimTransactionTypeId = dr("reinstate_claimtransactiontype_id")
            SortOrder = dr("sort_order")
            ' The closed offset ids come from columns prefixed closed_offset_, and a row missing
            ' either column makes the indexer throw ArgumentException.
            ClosedOffsetClaimTransactionCategoryId = dr("closed_offset_claimtransactioncategory_id")
            ClosedOffsetClaimTransactionTypeId = dr("closed_offset_claimtransactiontype_id")
            ' These three flags use implicit late-bound conversion rather than Convert.ToBoolean.
            ' A numeric 1 or the text "True" still converts, but DBNull throws
            ' InvalidCastException.
            DisplayAdvancedPayCombo = dr("display_advanced_pay_combo")
            DisplayACHIndicator = dr("display_ach_indicator")
            IncludeInDownload = dr("include_in_download")
        End Sub

        ''' <summary>
        ''' Value of the ClaimTransactionCategoryId
        ''' </summary>
        Public Property ClaimTransactionCategoryId() As Integer
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimTransactionCategoryId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the ClaimTransactionTypeId
        ''' </summary>
        Public Property ClaimTransactionTypeId() As Integer
            Get
                Return m_ClaimTransactionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimTransactionTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the OffsetClaimTransactionCategoryId
        ''' </summary>
        Public Property OffsetClaimTransactionCategoryId() As Integer
            Get
                Return m_OffsetClaimTransactionCategoryId
            End Get
            Set(ByVal Value As Integer)
                ' No validation is done here: any integer, including 0 or a negative value, is
                ' stored as given.
                m_OffsetClaimTransactionCategoryId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the OffsetClaimTransactionTypeId
        ''' </summary>
        Public Property OffsetClaimTransactionTypeId() As Integer
            Get
                Return m_OffsetClaimTransactionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OffsetClaimTransactionTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the ReinstateClaimTransactionCategoryId
        ''' </summary>
        Public Property ReinstateClaimTransactionCategoryId() As Integer
            Get
                Return m_ReinstateClaimTransactionCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_ReinstateClaimTransactionCategoryId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the ReinstateClaimTransactionTypeId
        ''' </summary>
        Public Property ReinstateClaimTransactionTypeId() As Integer
            Get
                Return m_ReinstateClaimTransactionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ReinstateClaimTransactionTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the ClosedOffsetClaimTransactionCategoryId
        ''' </summary>
        Public Property ClosedOffsetClaimTransactionCategoryId() As Integer
            Get
                Return m_ClosedOffsetClaimTransactionCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_ClosedOffsetClaimTransactionCategoryId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the ClosedOffsetClaimTransactionTypeId
        ''' </summary>
        Public Property ClosedOffsetClaimTransactionTypeId() As Integer
            Get
                Return m_ClosedOffsetClaimTransactionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClosedOffsetClaimTransactionTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the SortOrder
        ''' </summary>
        Public Property SortOrder() As Integer
            Get
                Return m_SortOrder
            End Get
            Set(ByVal Value As Integer)
                m_SortOrder = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the Enabled
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the DisplayAdvancedPayCombo
        ''' </summary>
        Public Property DisplayAdvancedPayCombo() As Boolean
            Get
                ' The setter changes only this object's field; the DataRow it was loaded from is
                ' not touched.
                Return m_DisplayAdvancedPayCombo
            End Get
            Set(ByVal Value As Boolean)
                m_DisplayAdvancedPayCombo = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the DisplayACHIndicator
        ''' </summary>
        Public Property DisplayACHIndicator() As Boolean
            Get
                Return m_DisplayACHIndicator
            End Get
            Set(ByVal Value As Boolean)
                m_DisplayACHIndicator = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the IncludeInDownload
        ''' </summary>
        Public Property IncludeInDownload() As Boolean
            Get
                Return m_IncludeInDownload
            End Get
            Set(ByVal Value As Boolean)
                m_IncludeInDownload = Value
            End Set
        End Property
    End Class
End Namespace
