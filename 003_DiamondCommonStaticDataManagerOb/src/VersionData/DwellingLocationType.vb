Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the dwelling location type id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DwellingLocationType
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
            ' Not run when a record is deserialized, so setup added here would be missing on
            ' received copies.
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
            ' The column must exist and be non-null, or CType throws InvalidCastException.
            Me.DwellingLocationTypeId = CType(dr("dwellinglocationtype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' The DataMember name is what peers bind to. Changing it drops the id to 0 on the other
        ''' side.
        ''' </summary>
        <DataMember(Name:="DwellingLocationTypeId")> _
        Private m_DwellingLocationTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DwellingLocationTypeId() As Integer
            Get
                Return m_DwellingLocationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DwellingLocationTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
