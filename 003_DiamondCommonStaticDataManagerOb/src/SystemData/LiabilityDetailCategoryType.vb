' Holds a liability detail category type's id and description as a serializable static-data
' object. A DataRow or DataRowView is handed to the base constructor.
' LoadObjectSpecificFromDataRow then copies liabilitydetailcategorytype_id and dscr into the two
' fields, which are serialized under the names given in their DataMember attributes.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LiabilityDetailCategoryType
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="LiabilityDetailCategoryTypeId")> Private m_LiabilityDetailCategoryTypeId As Integer
        <DataMember(Name:="LiabilityDetailCategoryTypeDescription")> Private m_LiabilityDetailCategoryTypeDescription As String
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        ''' <summary>
        ''' Forwards the view's Row to the same base constructor as the DataRow overload.
        ''' </summary>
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
            ' The id converts implicitly to Integer, so DBNull or a non-numeric value throws
            ' InvalidCastException.
            Me.LiabilityDetailCategoryTypeId = dr.Item("liabilitydetailcategorytype_id")
            ' dscr passes through ToString, so DBNull yields an empty string instead of an
            ' exception.
            Me.LiabilityDetailCategoryTypeDescription = dr.Item("dscr").ToString
        End Sub

#Region " Public Properties "

        Public Property LiabilityDetailCategoryTypeId() As Integer
            Get
                Return m_LiabilityDetailCategoryTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityDetailCategoryTypeId = Value
            End Set
        End Property

        Public Property LiabilityDetailCategoryTypeDescription() As String
            Get
                Return m_LiabilityDetailCategoryTypeDescription
            End Get
            Set(ByVal Value As String)
                m_LiabilityDetailCategoryTypeDescription = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
