' Represents one claim transaction category as a serializable version object: its id, a claim
' financial category id, a default type value, a sort order and an enabled flag. Rows enter
' through the DataRow or DataRowView constructors, which defer to GenericVersionObject. The load
' override maps five snake_case columns onto the properties, and the backing fields of those
' properties are what the data contract serializes.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ClaimTransactionCategory
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        ''' <summary>
        ''' The private fields are the data members, so renaming a Name argument changes the
        ''' serialized contract that callers read, while renaming a property does not.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionCategoryId")> _
        Private m_ClaimTransactionCategoryId As Integer
        <DataMember(Name:="ClaimFinancialCategoryId")> _
        Private m_ClaimFinancialCategoryId As Integer
        <DataMember(Name:="DefaultType")> _
        Private m_DefaultType As Integer
        <DataMember(Name:="SortOrder")> _
        Private m_SortOrder As Integer
        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean
#End Region

        ''' <summary>
        ''' Leaves every field at its default: the ids, DefaultType and SortOrder are 0 and Enabled
        ''' is False until set.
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
        ''' The integer columns are converted implicitly, so a DBNull in any of them throws
        ''' InvalidCastException. Assignments run in order, so properties assigned before a failing
        ''' column keep their new values.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimTransactionCategoryId = dr("claimtransactioncategory_id")
            ClaimFinancialCategoryId = dr("claimfinancialcategory_id")
            DefaultType = dr("default_type")
            SortOrder = dr("sort_order")
            ' Convert.ToBoolean accepts bit, numeric or text values: any nonzero number gives
            ' True, 0 gives False, and the text "true" is parsed case-insensitively; DBNull
            ' throws.
            Enabled = Convert.ToBoolean(dr("enabled"))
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
        ''' Value of the ClaimFinancialCategoryId
        ''' </summary>
        Public Property ClaimFinancialCategoryId() As Integer
            Get
                Return m_ClaimFinancialCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimFinancialCategoryId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the DefaultType
        ''' </summary>
        Public Property DefaultType() As Integer
            Get
                Return m_DefaultType
            End Get
            Set(ByVal Value As Integer)
                m_DefaultType = Value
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

    End Class
End Namespace
