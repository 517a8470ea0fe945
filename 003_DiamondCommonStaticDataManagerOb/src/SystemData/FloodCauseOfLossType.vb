' Holds one flood cause of loss type: an integer id, with its description text also read from the
' row. Both row constructors pass a DataRow to the base, and LoadObjectSpecificFromDataRow sets
' the id and then the inherited Description.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Represents a Flood Cause of Loss Type.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FloodCauseOfLossType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FloodCauseOfLossTypeId")> _
        Private m_FloodCauseOfLossTypeId As Integer

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub


        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt raises InvalidCastException on DBNull, so the id column must be non-null.
            FloodCauseOfLossTypeId = CInt(dr("FloodCauseOfLossType_id"))
            ' CStr also raises on DBNull, so dscr must hold text; the value overwrites whatever
            ' Description held before.
            Description = CStr(dr("dscr"))
        End Sub


        Public Property FloodCauseOfLossTypeId() As Integer
            Set(ByVal Value As Integer)
                m_FloodCauseOfLossTypeId = Value
            End Set
            Get
                Return m_FloodCauseOfLossTypeId
            End Get
        End Property

    End Class
End Namespace
