' Wraps a languagetype row as a serializable static-data object that adds only an integer id to
' its base class. A DataRow or DataRowView is passed to the base constructor, and
' LoadObjectSpecificFromDataRow copies languagetype_id into LanguageTypeId.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LanguageType
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="LanguageTypeId")> Private m_LanguageTypeId As Integer
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The value is converted implicitly to Integer, so a DBNull throws
            ' InvalidCastException and an absent column throws ArgumentException.
            Me.LanguageTypeId = dr.Item("languagetype_id")
        End Sub

#Region " Public Properties "

        Public Property LanguageTypeId() As Integer
            Get
                Return m_LanguageTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LanguageTypeId = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
