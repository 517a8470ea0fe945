' Holds one flood cause of loss factor type: an integer id, with the description text also taken
' from the row. The row constructors pass a DataRow to the base, and LoadObjectSpecificFromDataRow
' sets the id and the inherited Description.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Represents a Flood Cause of Loss Factor Type.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FloodCauseOfLossFactorType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FloodCauseOfLossFactorTypeId")> _
        Private m_FloodCauseOfLossFactorTypeId As Integer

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
            FloodCauseOfLossFactorTypeId = CInt(dr("FloodCauseOfLossFactorType_id"))
            ' CStr raises on DBNull as well, unlike ToString, so dscr must hold text; it
            ' overwrites any value Description already had.
            Description = CStr(dr("dscr"))
        End Sub


        Public Property FloodCauseOfLossFactorTypeId() As Integer
            Set(ByVal Value As Integer)
                m_FloodCauseOfLossFactorTypeId = Value
            End Set
            Get
                Return m_FloodCauseOfLossFactorTypeId
            End Get
        End Property

    End Class
End Namespace
