Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the diving board type id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DivingBoardType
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
            ' Skipped when a record is rebuilt from a service message, so put no required setup
            ' here.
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
            ' divingboardtype_id is required and must be non-null, or CType throws
            ' InvalidCastException.
            Me.DivingBoardTypeId = CType(dr("divingboardtype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' This DataMember name is the contract key. Changing it makes received records carry 0.
        ''' </summary>
        <DataMember(Name:="DivingBoardTypeId")> _
        Private m_DivingBoardTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DivingBoardTypeId() As Integer
            Get
                Return m_DivingBoardTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DivingBoardTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
