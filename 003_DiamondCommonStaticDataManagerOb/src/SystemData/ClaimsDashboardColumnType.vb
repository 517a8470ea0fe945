' Represents a claims dashboard column type, adding one integer id to
' GenericDescriptionSystemObject. The row constructors pass the row to the base, and the override
' below copies the id column into a property that sets its field directly.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimsDashboardColumnType
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        <DataMember(Name:="ClaimsDashboardColumnTypeId")> Private m_ClaimsDashboardColumnTypeId As Int32

#End Region

#Region " Constructor "

        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' A Nothing view fails on its Row property.
        ''' </summary>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

#End Region

#Region " Method: LoadObjectSpecificFromDataRow "

        ''' <summary>
        ''' CType throws InvalidCastException if claimsdashboardcolumntype_id is DBNull, and the
        ''' indexer throws ArgumentException if that column is absent.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ClaimsDashboardColumnTypeId = CType(dr("claimsdashboardcolumntype_id"), Int32)

        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimsDashboardColumnTypeId() As Int32
            Get
                Return m_ClaimsDashboardColumnTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimsDashboardColumnTypeId = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
