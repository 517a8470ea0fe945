Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the door type id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DoorType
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
            ' Deserialized records never pass through this constructor, so setup added here is
            ' lost for them.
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
            ' doortype_id is required and non-null; DBNull throws InvalidCastException instead of
            ' yielding 0.
            Me.DoorTypeId = CType(dr("doortype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' Peers match on "DoorTypeId". Altering it leaves the id at 0 after a service call.
        ''' </summary>
        <DataMember(Name:="DoorTypeId")> _
        Private m_DoorTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DoorTypeId() As Integer
            Get
                Return m_DoorTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DoorTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
