' Holds a document category row from DocumentCategory as a tree node. CategoryId, CompanyId,
' Description and ParentCategoryId are column-mapped, and Categories holds nested CategoryInfo
' children for the data contract. The second constructor copies the four mapped values from a
' DocumentCategory and then calls ResetIsChanged, so the new object does not keep the state its
' own setter calls produced.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Portal

Namespace Objects.Portal.Library
    ''' <summary>
    ''' KnownType lists the class itself, which is also the element type of the nested Categories
    ''' list.
    ''' </summary>
    <Serializable(), _
    CLSCompliant(True), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Libary/"), _
    DataTable("Connection_Diamond", "DocumentCategory", "documentcategory_id", New String() {"documentcategory_id"}), _
    DataFieldMissing("added_date"), KnownType(GetType(CategoryInfo))> _
    Public Class CategoryInfo
        Inherits InsTableObject

#Region "Fields"

        ''' <summary>
        ''' A contract-only list with no DataField; neither constructor fills it, so it stays
        ''' Nothing until assigned.
        ''' </summary>
        <DataMember(Name:="Categories", EmitDefaultValue:=False)> _
        Protected m_Categories As Generic.List(Of CategoryInfo)

        <DataMember(Name:="CategoryId", EmitDefaultValue:=False), _
        DataField("documentcategory_id")> _
        Protected m_CategoryId As Integer

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False), _
        DataField("company_id")> _
        Protected m_CompanyId As Integer

        <DataMember(Name:="Description", EmitDefaultValue:=False), _
        DataField("dscr")> _
        Protected m_Description As String

        ''' <summary>
        ''' Column parentcategory_id; nothing in this class uses it to build Categories.
        ''' </summary>
        <DataMember(Name:="ParentCategoryId", EmitDefaultValue:=False), _
        DataField("parentcategory_id")> _
        Protected m_ParentCategoryId As Integer

#End Region

#Region "Properties"

        Public Property Categories() As Generic.List(Of CategoryInfo)
            Get
                Return Me.m_Categories
            End Get
            Set(ByVal Value As Generic.List(Of CategoryInfo))
                MyBase.SetFieldValue(Of Generic.List(Of CategoryInfo))(Me.m_Categories, Value, "Categories", True)
            End Set
        End Property

        Public Property CategoryId() As Integer
            Get
                Return Me.m_CategoryId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_CategoryId, Value, "CategoryId", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property ParentCategoryId() As Integer
            Get
                Return Me.m_ParentCategoryId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_ParentCategoryId, Value, "ParentCategoryId", True)
            End Set
        End Property

#End Region

#Region "Functions"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Copies four values through the public setters, which call SetFieldValue, and then calls
        ''' ResetIsChanged so the copied values are not left as pending changes. Categories is not
        ''' copied, and a Nothing category throws on the first property read.
        ''' </summary>
        Public Sub New(ByVal category As DocumentCategory)
            Me.New()
            Me.CategoryId = category.DocumentCategoryId
            Me.CompanyId = category.CompanyId
            Me.Description = category.Description
            Me.ParentCategoryId = category.ParentCategoryId
            Me.ResetIsChanged()
        End Sub

        Public Overrides Function ToString() As String
            ' Unlike the portal configuration types, it adds no "(new)" or "(changed)" suffix; for
            ' example, "Forms (CompanyId: 3 Id: 8)".
            Return String.Format("{0} (CompanyId: {1} Id: {2})", Me.Description, Me.CompanyId, Me.CategoryId)
        End Function

#End Region

    End Class
End Namespace
