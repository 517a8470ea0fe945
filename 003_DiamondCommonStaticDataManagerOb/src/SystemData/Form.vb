' Holds one form record: its id, description, number, legal name, sort group id and three flags
' named Fixed, Active and ListOnDeclaration. It derives from GenericSystemObject, so its
' description lives in its own FormDescription property rather than an inherited one. Both row
' constructors pass a DataRow to the base, and LoadObjectSpecificFromDataRow fills all eight
' properties from their columns. Every field is a data member, so each is serialized.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Represents a single Form.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Form : Inherits GenericSystemObject

        <System.Runtime.Serialization.DataMember(name:="FormId")> _
        Private m_FormId As Integer
        <System.Runtime.Serialization.DataMember(name:="FormDescription")> _
        Private m_FormDescription As String
        <System.Runtime.Serialization.DataMember(name:="FormNumber")> _
        Private m_FormNumber As String
        <System.Runtime.Serialization.DataMember(name:="Fixed")> _
        Private m_Fixed As Boolean
        <System.Runtime.Serialization.DataMember(name:="LegalFormName")> _
        Private m_LegalFormName As String
        <System.Runtime.Serialization.DataMember(name:="Active")> _
        Private m_Active As Boolean
        <System.Runtime.Serialization.DataMember(name:="ListOnDeclaration")> _
        Private m_ListOnDeclaration As Boolean
        <System.Runtime.Serialization.DataMember(name:="FormSortGroupId")> _
        Private m_FormSortGroupId As Integer

        ''' <summary>
        ''' Leaves every field at its default, 0 for the ids, Nothing for the strings and False for
        ''' the flags, until the properties are set.
        ''' </summary>
        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            ' drv.Row unwraps the view so the row-based base constructor is shared; a Nothing view
            ' throws NullReferenceException.
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

        ''' <summary>
        ''' Populates the class from a specific row within a DataTable.
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt raises InvalidCastException on DBNull, so form_id must be non-null.
            FormId = CInt(dr("form_id"))
            ' The text columns use ToString, so a DBNull description, number or legal name loads
            ' as an empty string rather than raising.
            FormDescription = dr("form_description").ToString
            FormNumber = dr("form_number").ToString
            ' Convert.ToBoolean gives True for any nonzero number and False for 0, and parses text
            ' only when it reads "True" or "False" (so "1" raises FormatException); DBNull raises
            ' InvalidCastException. The same applies to active and listondec below.
            Fixed = Convert.ToBoolean(dr("fixed"))
            LegalFormName = dr("legal_form_name").ToString
            Active = Convert.ToBoolean(dr("active"))
            ' ListOnDeclaration comes from the abbreviated listondec column, so that exact name
            ' must be present in the row.
            ListOnDeclaration = Convert.ToBoolean(dr("listondec"))
            ' CInt raises InvalidCastException on DBNull, so every loaded form needs a sort group
            ' id; a fractional value rounds half to even, 2.5 giving 2.
            FormSortGroupId = CInt(dr("formsortgroup_id"))
        End Sub

        ''' <summary>
        ''' Get/set the FormId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FormId() As Integer
            Set(ByVal Value As Integer)
                m_FormId = Value
            End Set
            Get
                Return m_FormId
            End Get
        End Property

        ''' <summary>
        ''' Get/set the FormDescription.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FormDescription() As String
            Set(ByVal value As String)
                ' The setters store values without checking them, so an empty or Nothing
                ' description, number or legal name is accepted as is.
                m_FormDescription = value
            End Set
            Get
                Return m_FormDescription
            End Get
        End Property

        ''' <summary>
        ''' Get/set the FormNumber.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FormNumber() As String
            Set(ByVal value As String)
                m_FormNumber = value
            End Set
            Get
                Return m_FormNumber
            End Get
        End Property

        ''' <summary>
        ''' Get/set the Fixed.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Fixed() As Boolean
            Set(ByVal value As Boolean)
                m_Fixed = value
            End Set
            Get
                Return m_Fixed
            End Get
        End Property

        ''' <summary>
        ''' Get/set the LegalFormName.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property LegalFormName() As String
            Set(ByVal value As String)
                m_LegalFormName = value
            End Set
            Get
                Return m_LegalFormName
            End Get
        End Property

        ''' <summary>
        ''' Get/set the Active.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Active() As Boolean
            Set(ByVal value As Boolean)
                m_Active = value
            End Set
            Get
                Return m_Active
            End Get
        End Property

        ''' <summary>
        ''' Get/set the ListOnDeclaration.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ListOnDeclaration() As Boolean
            Set(ByVal value As Boolean)
                m_ListOnDeclaration = value
            End Set
            Get
                Return m_ListOnDeclaration
            End Get
        End Property

        ''' <summary>
        ''' Get/set the FormSortGroupId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FormSortGroupId() As Integer
            Set(ByVal value As Integer)
                m_FormSortGroupId = value
            End Set
            Get
                Return m_FormSortGroupId
            End Get
        End Property

    End Class


End Namespace
