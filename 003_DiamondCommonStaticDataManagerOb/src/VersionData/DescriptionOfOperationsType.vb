Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record that adds only its own id to what GenericVersionObject holds.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DescriptionOfOperationsType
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
            ' Deserialization bypasses this constructor, so the id stays 0 until a row or a
            ' property sets it.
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
            ' The column must be present and non-null. DBNull makes CType throw
            ' InvalidCastException rather than leave 0.
            Me.DescriptionOfOperationsTypeId = CType(dr("descriptionofoperationstype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' Peers bind to the DataMember name, not the field name. Renaming the field is harmless,
        ''' but changing Name breaks the contract.
        ''' </summary>
        <DataMember(Name:="DescriptionOfOperationsTypeId")> _
        Private m_DescriptionOfOperationsTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DescriptionOfOperationsTypeId() As Integer
            Get
                Return m_DescriptionOfOperationsTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DescriptionOfOperationsTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
