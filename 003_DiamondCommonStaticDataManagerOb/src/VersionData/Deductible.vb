' Holds one deductible record read from a DataRow. The record has several ids, two descriptions,
' four Double amounts, an ordering value, two optional type ids and a percentage flag. The
' constructors only forward to GenericVersionObject, and the LoadObjectSpecificFromDataRow
' override fills this class's state in a fixed column order. Serialization is by field, and each
' field's DataMember name matches its property name.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class Deductible
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="IsPercentage")> _
    Private m_IsPercentage As Boolean
    <System.Runtime.Serialization.DataMemberAttribute(Name:="DeductibleId")> _
    Private m_DeductibleId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="DeductibleDescription")> _
    Private m_DeductibleDescription As String
    <System.Runtime.Serialization.DataMemberAttribute(Name:="PerCarLimit")> _
    Private m_PerCarLimit As Double
    <System.Runtime.Serialization.DataMemberAttribute(Name:="PerOccurrenceLimit")> _
    Private m_PerOccurrenceLimit As Double
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Deductible")> _
    Private m_Deductible As Double
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimDeductible")> _
    Private m_ClaimDeductible As Double
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimDeductibleDescription")> _
    Private m_ClaimDeductibleDescription As String
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageCodeVersionId")> _
    Private m_CoverageCodeVersionId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageCodeId")> _
    Private m_CoverageCodeId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="DeductibleOrder")> _
    Private m_DeductibleOrder As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="DeductibleCategoryTypeId")> _
    Private m_DeductibleCategoryTypeId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="OtherThanCollisionTypeId")> _
    Private m_OtherThanCollisionTypeId As Integer

#Region " Public Constructors "
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

#Region " Public LoadObjectSpecificFromDataRow "
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' The required columns are read by name and converted implicitly. A missing column throws
        ' ArgumentException, and a DBNull in any numeric or Boolean column throws
        ' InvalidCastException. Any properties assigned before the failing column stay set.
        DeductibleId = dr("deductible_id")
        ' The description columns, here and on claim_deduct_dscr, go through ToString, so DBNull
        ' becomes an empty string instead of throwing.
        DeductibleDescription = dr("deductible_dscr").ToString
        ' The four amount columns are converted to Double from whatever numeric type the column
        ' holds, so a stored decimal 500 loads as 500.0.
        PerCarLimit = dr("percar_limit")
        PerOccurrenceLimit = dr("peroccur_limit")
        Deductible = dr("deductible")
        ClaimDeductible = dr("claim_deductible")
        ClaimDeductibleDescription = dr("claim_deduct_dscr").ToString
        CoverageCodeVersionId = dr("coveragecodeversion_id")
        CoverageCodeId = dr("coveragecode_id")
        DeductibleOrder = dr("deductibleorder")
        ' These two columns are optional. When the result set lacks a column, its id is set to 0
        ' explicitly, which overwrites any earlier value instead of relying on the field default.
        ' When the column exists but holds DBNull, the conversion still throws.
        If dr.Table.Columns.Contains("deductiblecategorytype_id") Then DeductibleCategoryTypeId = dr("deductiblecategorytype_id") Else DeductibleCategoryTypeId = 0
        If dr.Table.Columns.Contains("otherthancollisiontype_id") Then OtherThanCollisionTypeId = dr("otherthancollisiontype_id") Else OtherThanCollisionTypeId = 0
        ' The flag is read last and converted implicitly. A bit column gives True or False
        ' directly, and a numeric column maps 0 to False and any other value to True.
        IsPercentage = dr("is_percentage")
    End Sub
#End Region

#Region " Public Properties "
    Public Property IsPercentage() As Boolean
        Get
            Return m_IsPercentage
        End Get
        Set(ByVal value As Boolean)
            m_IsPercentage = value
        End Set
    End Property
    Public Property DeductibleId() As Integer
        Get
            Return m_DeductibleId
        End Get
        Set(ByVal value As Integer)
            m_DeductibleId = value
        End Set
    End Property
    Public Property DeductibleDescription() As String
        Get
            Return m_DeductibleDescription
        End Get
        Set(ByVal value As String)
            m_DeductibleDescription = value
        End Set
    End Property
    Public Property PerCarLimit() As Double
        Get
            Return m_PerCarLimit
        End Get
        Set(ByVal value As Double)
            m_PerCarLimit = value
        End Set
    End Property
    Public Property PerOccurrenceLimit() As Double
        Get
            Return m_PerOccurrenceLimit
        End Get
        Set(ByVal value As Double)
            m_PerOccurrenceLimit = value
        End Set
    End Property
    Public Property Deductible() As Double
        Get
            Return m_Deductible
        End Get
        Set(ByVal value As Double)
            m_Deductible = value
        End Set
    End Property
    Public Property ClaimDeductible() As Double
        Get
            Return m_ClaimDeductible
        End Get
        Set(ByVal value As Double)
            m_ClaimDeductible = value
        End Set
    End Property
    Public Property ClaimDeductibleDescription() As String
        Get
            Return m_ClaimDeductibleDescription
        End Get
        Set(ByVal value As String)
            m_ClaimDeductibleDescription = value
        End Set
    End Property
    Public Property CoverageCodeVersionId() As Integer
        Get
            Return m_CoverageCodeVersionId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeVersionId = value
        End Set
    End Property
    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeId = value
        End Set
    End Property
    Public Property DeductibleOrder() As Integer
        Get
            Return m_DeductibleOrder
        End Get
        Set(ByVal value As Integer)
            m_DeductibleOrder = value
        End Set
    End Property
    Public Property DeductibleCategoryTypeId() As Integer
        Get
            Return m_DeductibleCategoryTypeId
        End Get
        Set(ByVal value As Integer)
            m_DeductibleCategoryTypeId = value
        End Set
    End Property
    Public Property OtherThanCollisionTypeId() As Integer
        Get
            Return m_OtherThanCollisionTypeId
        End Get
        Set(ByVal value As Integer)
            m_OtherThanCollisionTypeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
