Imports System.Runtime.Serialization

Namespace UICoverageData

    ''' <summary>
    ''' Every field below is Protected and marked DataMember. Subclasses can read and write them
    ''' directly, and DataContractSerializer writes them straight into the fields. Because of that,
    ''' no property setter runs when an instance is deserialized, and any check a setter gains later
    ''' is bypassed on that path.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public MustInherit Class UICoverageGroupDisplayBase
        Inherits UICoverageObjectBase


        ''' <summary>
        ''' The Name argument, not the field name, fixes the serialized element. The field can be
        ''' renamed without changing the contract, but changing Name changes what a receiver must
        ''' match.
        ''' </summary>
        <DataMember(Name:="UICoverageGroupTypeId")>
        Protected m_UICoverageGroupTypeId As Integer

        ''' <summary>
        ''' Serialized under its own name. UICoverageParentTypeId below is computed by each
        ''' subclass, and nothing here keeps the two values in step.
        ''' </summary>
        <DataMember(Name:="UICoverageGroupType_Parent")>
        Protected m_UICoverageGroupType_Parent As Integer


        ''' <summary>
        ''' Col, Row, ColSpan and RowSpan are stored as given. Zero or negative values are not
        ''' checked.
        ''' </summary>
        <DataMember(Name:="Col")>
        Protected m_Col As Integer

        <DataMember(Name:="Row")>
        Protected m_Row As Integer

        <DataMember(Name:="ColSpan")>
        Protected m_ColSpan As Integer

        <DataMember(Name:="RowSpan")>
        Protected m_RowSpan As Integer

        ''' <summary>
        ''' Is Nothing, not an empty string, when an instance is built with New() and never set.
        ''' CssClass behaves the same way.
        ''' </summary>
        <DataMember(Name:="Description")>
        Protected m_Description As String

        <DataMember(Name:="TableOrder")>
        Protected m_TableOrder As Integer

        <DataMember(Name:="CoverageCodeId")>
        Protected m_CoverageCodeId As Integer

        <DataMember(Name:="CssClass")>
        Protected m_CssClass As String

        ''' <summary>
        ''' Leaves every field at its default: each integer is 0 and Description and CssClass are
        ''' Nothing. A fresh instance therefore has Col 0, Row 0, ColSpan 0 and RowSpan 0.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' No code in this class copies a column into the fields declared here. The row view is
        ''' only handed to UICoverageObjectBase.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Public Property UICoverageGroupTypeId() As Integer
            Get
                Return m_UICoverageGroupTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageGroupTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this property writes only m_UICoverageGroupType_Parent. It never reads or
        ''' changes UICoverageParentTypeId.
        ''' </summary>
        Public Property UICoverageGroupType_Parent() As Integer
            Get
                Return m_UICoverageGroupType_Parent
            End Get
            Set(ByVal value As Integer)
                m_UICoverageGroupType_Parent = value
            End Set
        End Property

        Public Property Col() As Integer
            Get
                Return m_Col
            End Get
            Set(ByVal value As Integer)
                m_Col = value
            End Set
        End Property

        Public Property Row() As Integer
            Get
                Return m_Row
            End Get
            Set(ByVal value As Integer)
                m_Row = value
            End Set
        End Property

        Public Property ColSpan() As Integer
            Get
                Return m_ColSpan
            End Get
            Set(ByVal value As Integer)
                m_ColSpan = value
            End Set
        End Property

        Public Property RowSpan() As Integer
            Get
                Return m_RowSpan
            End Get
            Set(ByVal value As Integer)
                m_RowSpan = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' TableOrder is a plain integer with no uniqueness check here, so two groups may hold the
        ''' same value.
        ''' </summary>
        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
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

        ''' <summary>
        ''' The class name is stored as given and is not trimmed or checked against anything.
        ''' </summary>
        Public Property CssClass() As String
            Get
                Return m_CssClass
            End Get
            Set(ByVal value As String)
                m_CssClass = value
            End Set
        End Property

        ''' <summary>
        ''' This property is not a DataMember, so it is not serialized. A receiver gets it only from
        ''' its own subclass code.
        ''' </summary>
        Public MustOverride ReadOnly Property UICoverageParentTypeId() As Integer

    End Class

End Namespace
