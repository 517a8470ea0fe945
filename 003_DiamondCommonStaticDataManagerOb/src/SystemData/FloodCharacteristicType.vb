' Holds one flood characteristic type: its integer id, plus the description text read into the
' inherited Description property. The row constructors hand a DataRow to the base, and
' LoadObjectSpecificFromDataRow copies the id and dscr columns.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Represents a Flood Characteristic Type.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FloodCharacteristicType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FloodCharacteristicTypeId")> _
        Private m_FloodCharacteristicTypeId As Integer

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
            ' CInt raises InvalidCastException on DBNull and rounds any fractional value half to
            ' even, 2.5 giving 2.
            FloodCharacteristicTypeId = CInt(dr("FloodCharacteristicType_id"))
            ' CStr raises InvalidCastException on DBNull rather than yielding an empty string, so
            ' dscr must be non-null.
            Description = CStr(dr("dscr"))
        End Sub


        Public Property FloodCharacteristicTypeId() As Integer
            Set(ByVal Value As Integer)
                m_FloodCharacteristicTypeId = Value
            End Set
            Get
                Return m_FloodCharacteristicTypeId
            End Get
        End Property

    End Class
End Namespace
