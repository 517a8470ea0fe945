' Holds one row of the ISO360 value to foundation type mapping as a serializable static-data
' object. A DataRow or DataRowView goes to the base constructor. The LoadObjectSpecificFromDataRow
' override copies the mapping id, the ISO360 code and the foundation type id from named columns
' into three private fields, which plain properties expose. The DataMember names fix how each
' field is serialized, and the contract name ISO360ValueFoundationTypeMapping_SystemData differs
' from the class name.
Imports System.Runtime.Serialization

Namespace SystemData
    ''' -----------------------------------------------------------------------------
    ''' Project : Diamond.Common.StaticDataManager
    ''' Class   : Objects.SystemData.ISO360ValueFoundationTypeMapping
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Static Data object representing system_data.iso360valuefoundationtypemapping table.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ISO360ValueFoundationTypeMapping_SystemData")> _
    Public Class ISO360ValueFoundationTypeMapping
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="ISOMappingId")> Private m_ISOMappingId As Integer
        <DataMember(Name:="ISO360Code")> Private m_ISO360Code As String
        <DataMember(Name:="FoundationTypeId")> Private m_FoundationTypeId As Integer
#End Region

#Region " Interface "
        ''' <summary>
        ''' Leaves the ids at 0 and the code at Nothing, for callers that set the properties
        ''' themselves.
        ''' </summary>
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        Public Sub New(ByVal drv As DataRowView)
            ' A DataRowView hands over only its underlying Row, to the same base constructor that
            ' the DataRow overload calls.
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
            ' Each column arrives as Object and is converted implicitly on assignment. A column
            ' missing from the row's table throws ArgumentException. A DBNull in any of the three
            ' columns throws InvalidCastException, and that includes iso360_code, because no
            ' ToString is applied to it.
            Me.ISOMappingId = dr.Item("iso360valuefoundationtypemapping_id")
            Me.ISO360Code = dr.Item("iso360_code")
            Me.FoundationTypeId = dr.Item("foundationtype_id")
        End Sub

#Region " Public Properties "

        Public Property ISOMappingId() As Integer
            Get
                Return m_ISOMappingId
            End Get
            Set(ByVal Value As Integer)
                m_ISOMappingId = Value
            End Set
        End Property

        Public Property ISO360Code() As String
            Get
                Return m_ISO360Code
            End Get
            Set(ByVal Value As String)
                m_ISO360Code = Value
            End Set
        End Property

        Public Property FoundationTypeId() As Integer
            Get
                Return m_FoundationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_FoundationTypeId = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
