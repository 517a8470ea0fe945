' Holds one CLM rating base record, built from a DataRow or rebuilt by serialization. The DataRow
' and DataRowView constructors hand the row to the base class. LoadObjectSpecificFromDataRow
' copies the clmratingbase_id, symbol and exposure_base columns into the three fields that the
' properties expose.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <Global.System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CLMRatingBase
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The DataMember attributes sit on the private fields, so data contract serialization
        ''' reads and writes these fields directly under the given names and never calls the
        ''' property setters.
        ''' </summary>
        <DataMember(Name:="CLMRatingBaseId")> _
        Private m_CLMRatingBaseId As Integer

        <DataMember(Name:="Symbol")> _
        Private m_Symbol As String

        <DataMember(Name:="ExposureBase")> _
        Private m_ExposureBase As Integer

        Public Sub New()
            ' NOOP
        End Sub


        ''' <summary>
        ''' If drv is Nothing, reading drv.Row throws NullReferenceException before the base
        ''' constructor runs.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CType throws InvalidCastException when the id or exposure_base column holds DBNull.
            ' A DBNull symbol becomes an empty string through ToString. A column name that is not
            ' in the row makes the indexer throw.
            CLMRatingBaseId = CType(dr("clmratingbase_id"), Integer)
            Symbol = dr("symbol").ToString
            ExposureBase = CType(dr("exposure_base"), Integer)
        End Sub

        Public Property CLMRatingBaseId() As Integer
            Get
                Return m_CLMRatingBaseId
            End Get
            Set(ByVal Value As Integer)
                m_CLMRatingBaseId = Value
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

        Public Property ExposureBase() As Integer
            Get
                Return m_ExposureBase
            End Get
            Set(ByVal Value As Integer)
                m_ExposureBase = Value
            End Set
        End Property

    End Class

End Namespace
