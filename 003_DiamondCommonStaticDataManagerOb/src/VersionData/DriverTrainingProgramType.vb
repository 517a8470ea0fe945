Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the driver training program type id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DriverTrainingProgramType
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
            ' Deserialization does not call this constructor, so setup added here is absent on
            ' records received over a service.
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
            ' The column must be present and non-null; DBNull throws InvalidCastException rather
            ' than giving 0.
            Me.DriverTrainingProgramTypeId = CType(dr("drivertrainingprogramtype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' This DataMember name is the wire contract. Changing it makes the id arrive as 0 at
        ''' peers.
        ''' </summary>
        <DataMember(Name:="DriverTrainingProgramTypeId")> _
        Private m_DriverTrainingProgramTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DriverTrainingProgramTypeId() As Integer
            Get
                Return m_DriverTrainingProgramTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DriverTrainingProgramTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
