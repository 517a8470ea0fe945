' Carries a connection type id and its database name as serializable reference data, filled from a
' DataRow through the base class constructors. The DataRowView constructor passes the underlying
' row, so both data paths load the same columns.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class ConnectionType
        Inherits GenericDescriptionSystemObject

#Region "member variables"
        <DataMember(Name:="ConnectionTypeId")>
        Private m_ConnectionTypeId As Integer

        <DataMember(Name:="DatabaseName")>
        Private m_DatabaseName As String
#End Region

#Region "public properties"
        Public Property ConnectionTypeId() As Integer
            Get
                Return m_ConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                m_ConnectionTypeId = value
            End Set
        End Property

        Public Property DatabaseName() As String
            Get
                Return m_DatabaseName
            End Get
            Set(ByVal value As String)
                m_DatabaseName = value
            End Set
        End Property
#End Region

#Region "constructor"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' connectiontype_id must hold a number, because a null raises an InvalidCastException on
        ''' the implicit Integer conversion. database_name goes through ToString, so a null yields
        ''' an empty string rather than Nothing.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ConnectionTypeId = dr("connectiontype_id")
            DatabaseName = dr("database_name").ToString()
        End Sub
    End Class
End Namespace
