Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only a distance id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DistanceType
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
            ' Not run by DataContractSerializer, so a received record gets none of the setup
            ' placed here.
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
            ' The property is DistanceId and the column is distance_id, not distancetype_id. The
            ' column must exist and be non-null.
            Me.DistanceId = CType(dr("distance_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' Peers bind by "DistanceId". Changing this name leaves the id at 0 after a service call.
        ''' </summary>
        <DataMember(Name:="DistanceId")> _
        Private m_DistanceId As Integer

#End Region

#Region " Public Properties "
        Public Property DistanceId() As Integer
            Get
                Return m_DistanceId
            End Get
            Set(ByVal Value As Integer)
                m_DistanceId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
