Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
''' <summary>
''' DataMember names below fix the serialized field names, so renaming the private fields leaves the
''' contract unchanged, while editing a Name value changes it.
''' </summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BusinessPropertyLimit
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BusinessPropertyLimitId")>
    Private m_BusinessPropertyLimitId As Integer

    <DataMember(Name:="Limit")>
    Private m_Limit As Integer

#End Region

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The row goes straight to the base constructor; this class adds no work of its own when built
    ''' from a row.
    ''' </summary>
    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

    ''' <summary>
    ''' Columns are looked up by name, so a row missing "businesspropertylimit_id" or "limit" makes
    ''' the indexer throw ArgumentException; values are stored through the property setters.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' The id uses CType while Limit uses Convert; both fail on DBNull.
        BusinessPropertyLimitId = CType(dr("businesspropertylimit_id"), Integer)
        ' Convert.ToInt32 rounds a decimal half to even, so 2500.5 loads as 2500 and 2501.5 as
        ' 2502; values above 2147483647 throw OverflowException.
        Limit = Convert.ToInt32(dr("limit"))
    End Sub

#Region " Class Property Declarations "
    Public Property BusinessPropertyLimitId() As Integer
        Get
            Return m_BusinessPropertyLimitId
        End Get
        Set(ByVal value As Integer)
            m_BusinessPropertyLimitId = value
        End Set
    End Property

    ''' <summary>
    ''' The setter does no validation, so zero or a negative limit is stored as given.
    ''' </summary>
    Public Property Limit() As Integer
        Get
            Return m_Limit
        End Get
        Set(ByVal value As Integer)
            m_Limit = value
        End Set
    End Property

#End Region

End Class
End Namespace
