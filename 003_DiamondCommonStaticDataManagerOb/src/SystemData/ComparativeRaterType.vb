' Holds one comparative rater type row: an integer id, a table order and the description inherited
' from GenericDescriptionSystemObject. All of these cross the wire as DataContract members. The
' DataRowView constructor unwraps the view to its row, so both data constructors reach the base
' with a DataRow.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class ComparativeRaterType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="ComparativeRaterTypeId")>
        Private m_ComparativeRaterTypeId As Integer

        ''' <summary>
        ''' The wire name stays lowercase, unlike the other members, so clients must match
        ''' tableorder exactly.
        ''' </summary>
        <DataMember(Name:="tableorder")>
        Private m_TableOrder As Integer

#End Region

#Region "Public Properties"
        Public Property ComparativeRaterTypeId() As Integer
            Get
                Return m_ComparativeRaterTypeId
            End Get
            Set(ByVal value As Integer)
                m_ComparativeRaterTypeId = value
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
            End Set
        End Property
#End Region

#Region "Constructor"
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
        ''' The integer columns are converted implicitly, so a null in either one raises an
        ''' InvalidCastException. dscr goes through ToString, so a null description loads as an
        ''' empty string.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ComparativeRaterTypeId = dr("comparativeratertype_id")
            Description = dr("dscr").ToString()
            TableOrder = dr("tableorder")
        End Sub
    End Class
End Namespace
