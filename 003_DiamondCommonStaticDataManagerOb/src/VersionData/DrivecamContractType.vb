Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the drivecam contract type id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DrivecamContractType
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
            ' Deserialization creates the object without this constructor, so setup placed here is
            ' absent on received copies.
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
            ' The column is required and must be non-null; DBNull makes CType throw
            ' InvalidCastException.
            Me.DrivecamContractTypeId = CType(dr("drivecamcontracttype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' Peers bind to this exact, case-sensitive name. "DriveCamContractTypeId" would not match.
        ''' </summary>
        <DataMember(Name:="DrivecamContractTypeId")> _
        Private m_DrivecamContractTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DrivecamContractTypeId() As Integer
            Get
                Return m_DrivecamContractTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DrivecamContractTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
