Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the earthquake building classification type id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class EarthquakeBuildingClassificationType
        Inherits GenericVersionObject

#Region " Constructors "
        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        '''     8/6/2008    Created
        ''' </history>
        Public Sub New()
            ' DataContractSerializer does not invoke this constructor, so setup placed here never
            ' applies to deserialized records.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        '''     8/6/2008    Created
        ''' </history>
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
        '''     8/6/2008    Created
        ''' </history>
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
        '''     8/6/2008    Created
        ''' </history>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The column must be present and non-null. DBNull makes CType throw
            ' InvalidCastException rather than leave 0.
            Me.EarthquakeBuildingClassificationTypeId = CType(dr("earthquakebuildingclassificationtype_id"), Integer)
        End Sub


#End Region

#Region " Properties "
        ''' <summary>
        ''' This DataMember name is the contract key. Renaming it makes received records carry 0 for
        ''' the id.
        ''' </summary>
        <DataMember(Name:="EarthquakeBuildingClassificationTypeId")> _
        Private m_EarthquakeBuildingClassificationTypeId As Integer
#End Region

#Region " Public Properties "
        Public Property EarthquakeBuildingClassificationTypeId() As Integer
            Get
                Return m_EarthquakeBuildingClassificationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_EarthquakeBuildingClassificationTypeId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
