' Holds one classification type row as a serializable version object: its id, a code, a footnote,
' and program type, form and classification type category ids. The DataRow and DataRowView
' constructors hand the row to GenericVersionObject. The load override maps six columns onto the
' properties, whose private backing fields are the data contract members.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ClassificationType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="ClassificationTypeId")> _
        Private m_ClassificationTypeId As Integer
        <DataMember(Name:="Code")> _
        Private m_Code As String
        <DataMember(Name:="Footnote")> _
        Private m_Footnote As String
        <DataMember(Name:="ProgramTypeId")> _
        Private m_ProgramTypeId As Integer
        ''' <summary>
        ''' The field is named m_FormID while the property and wire name use FormId. Serialization
        ''' uses the Name argument, so the field's spelling does not reach the contract.
        ''' </summary>
        <DataMember(Name:="FormId")> _
        Private m_FormID As Integer
        <DataMember(Name:="ClassificationTypeCategoryId")> _
        Private m_ClassificationTypeCategoryId As Integer
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Text and integer columns are handled differently: the two text columns go through
        ''' ToString, and the four id columns go through implicit conversion.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClassificationTypeId = dr("classificationtype_id")
            ' ToString on DBNull yields an empty string, so a null code or footnote loads as ""
            ' rather than failing, and a numeric value becomes its text form.
            Code = dr("code").ToString()
            Footnote = dr("footnote").ToString()
            ' A DBNull in any id column throws InvalidCastException, and by then the code and
            ' footnote have already been assigned.
            ProgramTypeId = dr("programtype_id")
            FormId = dr("form_id")
            ClassificationTypeCategoryId = dr("classificationtypecategory_id")
        End Sub

        ''' <summary>
        ''' Value of the ClassificationTypeId
        ''' </summary>
        Public Property ClassificationTypeId() As Integer
            Get
                Return m_ClassificationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClassificationTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the Code
        ''' </summary>
        Public Property Code() As String
            Get
                ' Nothing before the object is loaded or set. After a load, the value is never
                ' Nothing for string or DBNull column values, because ToString returns a string
                ' for both.
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the Footnote
        ''' </summary>
        Public Property Footnote() As String
            Get
                Return m_Footnote
            End Get
            Set(ByVal Value As String)
                m_Footnote = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the ProgramTypeId
        ''' </summary>
        Public Property ProgramTypeId() As Integer
            Get
                Return m_ProgramTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ProgramTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the FormId
        ''' </summary>
        Public Property FormId() As Integer
            Get
                Return m_FormID
            End Get
            Set(ByVal Value As Integer)
                m_FormID = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the ClassificationTypeCategoryId
        ''' </summary>
        Public Property ClassificationTypeCategoryId() As Integer
            Get
                Return m_ClassificationTypeCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_ClassificationTypeCategoryId = Value
            End Set
        End Property
    End Class
End Namespace
