Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record for a driver exclusion reason: id plus code.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DriverExcludeReason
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
            ' Deserialization skips this constructor; Code is Nothing until loaded or assigned.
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
            ' driverexcludereason_id must be present and non-null, or CType throws
            ' InvalidCastException.
            Me.DriverExcludeReasonId = CType(dr("driverexcludereason_id"), Integer)
            ' CType throws InvalidCastException on a null code. DriverExcludeType reads its code
            ' with ToString and gets an empty string instead.
            Me.Code = CType(dr("code"), String)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' Peers bind by these DataMember names. Changing one drops that value to its default on
        ''' the receiving side.
        ''' </summary>
        <DataMember(Name:="DriverExcludeReasonId")> _
        Private m_DriverExcludeReasonId As Integer

        <DataMember(Name:="Code")> _
        Private m_Code As String

#End Region

#Region " Public Properties "
        Public Property DriverExcludeReasonId() As Integer
            Get
                Return m_DriverExcludeReasonId
            End Get
            Set(ByVal Value As Integer)
                m_DriverExcludeReasonId = Value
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
