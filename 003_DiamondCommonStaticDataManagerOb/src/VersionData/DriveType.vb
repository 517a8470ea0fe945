Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Drive type lookup with an optional ACORD code.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DriveType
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
            ' Not called on deserialization; AcordCode stays Nothing on an object that was neither
            ' loaded nor assigned.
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
            ' acord_code is optional in the source table. When the column is absent the value is
            ' String.Empty, and a null value also becomes an empty string through ToString, so
            ' AcordCode is never Nothing after a load.
            If dr.Table.Columns.Contains("acord_code") Then
                Me.AcordCode = dr("acord_code").ToString()
            Else
                Me.AcordCode = String.Empty
            End If
            ' drivetype_id is required. It is read after AcordCode, so a failure here leaves
            ' AcordCode already assigned.
            Me.DriveTypeId = CType(dr("drivetype_id"), Integer)
        End Sub


#Region " Properties "
        <DataMember(Name:="DriveTypeId")> _
        Private m_DriveTypeId As Integer
        ''' <summary>
        ''' Travels as "AcordCode". A peer that omits it leaves this field Nothing, not
        ''' String.Empty.
        ''' </summary>
        <DataMember(Name:="AcordCode")> _
        Private m_AcordCode As String
#End Region

#Region " Public Properties "
        Public Property DriveTypeId() As Integer
            Get
                Return m_DriveTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DriveTypeId = Value
            End Set
        End Property
        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property
#End Region

    End Class

End Namespace
