' Holds a hurricane territory exposure record as a version object whose own state is one integer
' id. The constructors forward to GenericVersionObject. When a row is involved, the override below
' reads hurricaneterritoryexposure_id and stores it through the property. The private field is
' what serialization carries, named HurricaneTerritoryExposureId in the data contract.
Namespace VersionData
    <Serializable(), _
           Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricaneTerritoryExposure : Inherits GenericVersionObject

#Region " Protected Data Members "

        ''' <summary>
        ''' The data contract name matches the property name, not the database column name.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="HurricaneTerritoryExposureId")> _
        Private m_HurricaneTerritoryExposureId As Integer
#End Region

#Region "New"
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default empty constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New()
            MyBase.New()
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default overload to contructor accepting a DataRowView
        ''' </summary>
        ''' <param name="drv">dataset to be loaded</param>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default overload to constructor accepting DataRow
        ''' </summary>
        ''' <param name="dr">dataset to be loaded</param>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull cell cannot be narrowed to Integer and throws here instead of leaving 0.
            HurricaneTerritoryExposureId = dr("hurricaneterritoryexposure_id")
        End Sub

        ''' <summary>
        ''' This is a plain accessor with no checks, so zero or negative ids are kept exactly as
        ''' given.
        ''' </summary>
        Public Property HurricaneTerritoryExposureId() As Integer
            Get
                Return Me.m_HurricaneTerritoryExposureId
            End Get
            Set(ByVal Value As Integer)
                Me.m_HurricaneTerritoryExposureId = Value
            End Set
        End Property

    End Class
End Namespace
