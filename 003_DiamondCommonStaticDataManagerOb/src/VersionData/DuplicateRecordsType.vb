Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the duplicate-records type id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DuplicateRecordsType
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
            ' DataContractSerializer builds this type without calling the constructor, so put no
            ' required setup here.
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
            ' duplicaterecordstype_id is required and non-null; DBNull throws
            ' InvalidCastException.
            Me.DuplicateRecordsTypeId = CType(dr("duplicaterecordstype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' Peers match on this exact name. Altering it leaves received ids at 0.
        ''' </summary>
        <DataMember(Name:="DuplicateRecordsTypeId")> _
        Private m_DuplicateRecordsTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DuplicateRecordsTypeId() As Integer
            Get
                Return m_DuplicateRecordsTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DuplicateRecordsTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
