Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the driver type id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DriverType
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
            ' Bypassed by DataContractSerializer, so nothing here runs for a record received from
            ' a service.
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
            ' drivertype_id must be present and non-null, or CType throws InvalidCastException.
            Me.DriverTypeId = CType(dr("drivertype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' The DataMember name, not the field name, is the contract. Changing it makes received ids
        ''' read 0.
        ''' </summary>
        <DataMember(Name:="DriverTypeId")> _
        Private m_DriverTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DriverTypeId() As Integer
            Get
                Return m_DriverTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DriverTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
