' Maps a special class code row to a serializable object holding an integer id plus an item number
' and class code kept as text. The data constructors pass the row to GenericVersionObject and the
' override copies all three columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SpecialClassCodeType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Only the id is converted with CInt, so only it throws on DBNull; the two text
            ' columns go through ToString, which turns DBNull into an empty string.
            SpecialClassCodeTypeId = CInt(dr("specialclasscodetype_id"))
            ItemNum = dr("item_num").ToString
            ClassCode = dr("class_code").ToString
        End Sub

        <DataMember(Name:="SpecialClassCodeTypeId")> Private m_SpecialClassCodeTypeId As Integer
        Public Property SpecialClassCodeTypeId() As Integer
            Get
                Return m_SpecialClassCodeTypeId
            End Get
            Set(ByVal value As Integer)
                m_SpecialClassCodeTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing after the parameterless constructor but at least an empty string after a load,
        ''' so both can appear.
        ''' </summary>
        <DataMember(Name:="ItemNum")> Private m_ItemNum As String
        Public Property ItemNum() As String
            Get
                Return m_ItemNum
            End Get
            Set(ByVal value As String)
                m_ItemNum = value
            End Set
        End Property

        <DataMember(Name:="ClassCode")> Private m_ClassCode As String
        Public Property ClassCode() As String
            Get
                Return m_ClassCode
            End Get
            Set(ByVal value As String)
                m_ClassCode = value
            End Set
        End Property
    End Class
End Namespace
