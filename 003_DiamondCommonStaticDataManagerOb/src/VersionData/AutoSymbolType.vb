' Represents one auto symbol entry of version data: an id, the symbol text, a coverage form, a
' flag for whether a description must be given, and links to a coverage code and a program type.
' LoadObjectSpecificFromDataRow fills these from DataRow columns. The fields are serialized
' directly through their DataMember attributes. ToString joins them with the inherited Description
' into one diagnostic line.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace VersionData
''' <summary>
''' The explicit contract name makes serializers see this type as VersionDataAutoSymbolType rather
''' than AutoSymbolType, so changing it changes what clients must expect on the wire.
''' </summary>
<DataContract(Name:="VersionDataAutoSymbolType", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class AutoSymbolType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="AutoSymbolTypeId")>
    Private m_AutoSymbolTypeId As Integer

    <DataMember(Name:="Symbol")>
    Private m_Symbol As String

    <DataMember(Name:="CoverageForm")>
    Private m_CoverageForm As String

    <DataMember(Name:="ShouldSpecifyDescription")>
    Private m_ShouldSpecifyDescription As Boolean

    <DataMember(Name:="CoverageCodeId")>
    Private m_CoverageCodeId As Integer

    <DataMember(Name:="ProgramTypeId")>
    Private m_ProgramTypeId As Integer
#End Region

#Region " Constructors "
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

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        AutoSymbolTypeId = CType(dr("autosymboltype_id"), Integer)
        ' ToString turns a DBNull symbol or coverage form into an empty string instead of
        ' throwing. The id, flag and code columns below use CType or Convert, which throw on
        ' DBNull.
        Symbol = dr("symbol").ToString()
        CoverageForm = dr("coverage_form").ToString()
        ShouldSpecifyDescription = Convert.ToBoolean(dr("should_specify_description"))
        CoverageCodeId = Convert.ToInt32(dr("coveragecode_id"))
        ProgramTypeId = Convert.ToInt32(dr("programtype_id"))
    End Sub

    ''' <summary>
    ''' Description is not declared here, so it comes from GenericVersionObject. The placeholders
    ''' follow their own order, not the field order: for a row with id 3 and symbol 7 the text
    ''' begins AutoSymbolTypeId(3), Symbol(7), CoverageCodeId(...), with Description fourth.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("AutoSymbolTypeId({0}), Symbol({1}), CoverageCodeId({2}), Description({3}), CoverageForm({4}), ShouldSpecifyDescription({5}), ProgramTypeId({6})", _
                             AutoSymbolTypeId, Symbol, CoverageCodeId, Description, CoverageForm, ShouldSpecifyDescription, ProgramTypeId)
    End Function

#Region " Class Property Declarations "
    Public Property AutoSymbolTypeId() As Integer
        Get
            Return m_AutoSymbolTypeId
        End Get
        Set(ByVal Value As Integer)
            m_AutoSymbolTypeId = Value
        End Set
    End Property
    Public Property Symbol() As String
        Get
            Return m_Symbol
        End Get
        Set(ByVal Value As String)
            m_Symbol = Value
        End Set
    End Property
    Public Property CoverageForm() As String
        Get
            Return m_CoverageForm
        End Get
        Set(ByVal Value As String)
            m_CoverageForm = Value
        End Set
    End Property
    Public Property ShouldSpecifyDescription() As Boolean
        Get
            Return m_ShouldSpecifyDescription
        End Get
        Set(ByVal Value As Boolean)
            m_ShouldSpecifyDescription = Value
        End Set
    End Property

    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal Value As Integer)
            m_CoverageCodeId = Value
        End Set
    End Property
    Public Property ProgramTypeId() As Integer
        Get
            Return m_ProgramTypeId
        End Get
        Set(ByVal Value As Integer)
            m_ProgramTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
