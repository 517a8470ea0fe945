' Represents one document category as a data contract that also maps each field to a database
' column through DataFieldAttribute. Categories form a tree: each category can point to a parent
' category and carries a company, sort type and display order. The serialization hooks drop a
' blank description from outgoing XML and make sure Dscr is never Nothing after serializing or
' deserializing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace DocumentService

    <DataContract()>
    Public Class DocumentCategoryItem
        Inherits Objects.InsObject

        ''' <summary>
        ''' The DataFieldAttribute names the source column, and the DataMember name sets the XML
        ''' element. The two must change together with the schema and the service contract.
        ''' </summary>
        <DataFieldAttribute("documentcategory_id")>
        <DataMember(Name:="DocumentCategoryId", EmitDefaultValue:=False)>
        Protected m_DocumentCategoryId As Integer


        <DataFieldAttribute("parentcategory_id")>
        <DataMember(Name:="ParentCategoryId", EmitDefaultValue:=False)>
        Protected m_ParentCategoryId As Integer


        <DataFieldAttribute("dscr")>
        <DataMember(Name:="Dscr", EmitDefaultValue:=False)>
        Protected m_Dscr As String


        <DataFieldAttribute("tableorder")>
        <DataMember(Name:="TableOrder", EmitDefaultValue:=False)>
        Protected m_TableOrder As Integer


        <DataFieldAttribute("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer


        ''' <summary>
        ''' The column name documentsorttype_id differs from the member name SortTypeId, so a rename
        ''' must keep the attribute argument unchanged.
        ''' </summary>
        <DataFieldAttribute("documentsorttype_id")>
        <DataMember(Name:="SortTypeId", EmitDefaultValue:=False)>
        Protected m_SortTypeId As Integer


        Public Property DocumentCategoryId As Integer
            Get
                Return m_DocumentCategoryId
            End Get
            Set(ByVal value As Integer)
                m_DocumentCategoryId = value
            End Set
        End Property

        Public Property ParentCategoryId As Integer
            Get
                Return m_ParentCategoryId
            End Get
            Set(ByVal value As Integer)
                m_ParentCategoryId = value
            End Set
        End Property

        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

        Public Property TableOrder As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                ' CompanyId and SortTypeId pass through the inherited SetFieldValue with their
                ' property name, while every other setter here assigns its field directly.
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property SortTypeId As Integer
            Get
                Return m_SortTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_SortTypeId, value, "SortTypeId", True)
            End Set
        End Property


        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank or whitespace-only description, such as "  ", becomes Nothing so that
            ' EmitDefaultValue leaves it out of the XML.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, Dscr is reset to empty. A description of "  " therefore comes back as
            ' "" on this instance, not as its original spaces.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A description missing from incoming XML arrives as Nothing and is normalised to an
            ' empty string.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format("Category Id: {0}, Parent Category Id: {1}, Company Id: {2}, Description: {3}", DocumentCategoryId.ToString, ParentCategoryId.ToString, CompanyId.ToString, Dscr)
        End Function

    End Class

End Namespace
