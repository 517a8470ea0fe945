Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Driver occupation lookup: id plus code.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DriverOccupationType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New()
            ' Bypassed during deserialization, so Code stays Nothing until loaded or set.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The property and wire name are OccupationTypeId, but the column is
            ' driveroccupationtype_id. It must be present and non-null.
            Me.OccupationTypeId = CType(dr("driveroccupationtype_id"), Integer)
            ' ToString gives an empty string for a null code, so Code is never Nothing after a
            ' load. The column must still exist.
            Me.Code = dr("code").ToString()
        End Sub


#Region " Properties "
        ''' <summary>
        ''' Peers bind by "OccupationTypeId", not by the column's spelling.
        ''' </summary>
        <DataMember(Name:="OccupationTypeId")> _
        Private m_OccupationTypeId As Integer

        <DataMember(Name:="Code")> _
        Private m_Code As String

#End Region

#Region " Public Properties "
        Public Property OccupationTypeId() As Integer
            Get
                Return m_OccupationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OccupationTypeId = Value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
