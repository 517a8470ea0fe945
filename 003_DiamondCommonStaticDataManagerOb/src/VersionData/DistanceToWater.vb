Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Lookup record holding only the distance-to-water id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DistanceToWater
        Inherits GenericVersionObject
        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	4/22/2008      Created
        ''' </history>
        ''' 
        Public Sub New()
            ' Deserialization creates this type without running any constructor, so setup added
            ' here does not apply to received records.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	4/22/2008      Created
        ''' </history>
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
        ''' 	4/22/2008      Created
        ''' </history>      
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
        ''' 	4/22/2008      Created
        ''' </history>      
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' distancetowater_id must be present and non-null; DBNull throws InvalidCastException.
            Me.DistanceToWaterId = CType(dr("distancetowater_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' The wire name is the lower-case column spelling "distancetowater_id", not
        ''' DistanceToWaterId. XML names are case-sensitive, so peers must use it exactly.
        ''' </summary>
        <DataMember(Name:="distancetowater_id")> _
        Private m_distancetowater_id As Integer
#End Region

#Region " Public Properties "
        Public Property DistanceToWaterId() As Integer
            Get
                Return m_distancetowater_id
            End Get
            Set(ByVal Value As Integer)
                m_distancetowater_id = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
