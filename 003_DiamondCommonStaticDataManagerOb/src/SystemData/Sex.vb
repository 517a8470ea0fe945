' Holds one sex lookup entry: an id, a text code, three integer bureau codes and a category id. It
' builds on the table-order-description base, whereas the other classes here derive from the plain
' description base. Values come from a data row and can be changed afterwards through read-write
' properties. SexCategoryId is read from the column name sexcategory_id, the same column
' SexCategory uses for its own id.
Imports System.Runtime.Serialization

Namespace SystemData

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class Sex
    Inherits GenericTableOrderDescriptionSystemObject

    <DataMember(name:="SexId")> Private m_SexId As Integer
    <DataMember(name:="Code")> Private m_Code As String
    ''' <summary>
    ''' The bureau codes are stored as integers, so a source value such as "01" is kept as 1.
    ''' </summary>
    <DataMember(name:="IsoBureauCode")> Private m_IsoBureauCode As Integer
    <DataMember(name:="NaiiBureauCode")> Private m_NaiiBureauCode As Integer
    <DataMember(name:="NissBureauCode")> Private m_NissBureauCode As Integer
    <DataMember(name:="SexCategoryId")> Private m_SexCategoryId As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(drv As DataRowView)
        MyBase.New(drv.Row)
    End Sub

    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub

    ''' <summary>
    ''' Code goes through ToString, so a DBNull code becomes an empty string instead of failing.
    ''' Each integer column instead throws InvalidCastException on DBNull, whether it goes through
    ''' CInt or Convert.ToInt32.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        SexId = CInt(dr("sex_id"))
        Code = dr("code").ToString
        IsoBureauCode = CInt(dr("iso_bureaucode"))
        NaiiBureauCode = CInt(dr("naii_bureaucode"))
        NissBureauCode = CInt(dr("niss_bureaucode"))
        SexCategoryId = Convert.ToInt32(dr("sexcategory_id"))
    End Sub

    Public Property SexId() As Integer
        Get
            Return m_SexId
        End Get
        Set(ByVal Value As Integer)
            m_SexId = Value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return m_Code
        End Get
        Set(ByVal Value As String)
            m_Code = Value
        End Set
    End Property

    Public Property IsoBureauCode() As Integer
        Get
            Return m_IsoBureauCode
        End Get
        Set(ByVal Value As Integer)
            m_IsoBureauCode = Value
        End Set
    End Property

    Public Property NaiiBureauCode() As Integer
        Get
            Return m_NaiiBureauCode
        End Get
        Set(ByVal Value As Integer)
            m_NaiiBureauCode = Value
        End Set
    End Property

    Public Property NissBureauCode() As Integer
        Get
            Return m_NissBureauCode
        End Get
        Set(ByVal Value As Integer)
            m_NissBureauCode = Value
        End Set
    End Property

    Public Property SexCategoryId() As Integer
        Get
            Return m_SexCategoryId
        End Get
        Set(ByVal Value As Integer)
            m_SexCategoryId = Value
        End Set
    End Property

End Class
End Namespace
