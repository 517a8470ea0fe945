' Stores a hurricane roof type record: one integer id layered on GenericVersionObject. The
' constructors defer entirely to the base class. Reading a row fills the id from
' hurricanerooftype_id by way of the override, and the property is a plain pass-through to the
' private field. Both serializers carry the field itself, named HurricaneRoofTypeId in the data
' contract.
Namespace VersionData

    <Serializable(), _
           Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricaneRoofType : Inherits GenericVersionObject
#Region " Protected Data Members "

        <Runtime.Serialization.DataMember(Name:="HurricaneRoofTypeId")> _
        Private m_HurricaneRoofTypeId As Integer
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
            ' The id stays 0 here, so code that builds an instance by hand must set
            ' HurricaneRoofTypeId itself.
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
            ' Column lookup by name ignores case, so a column named HurricaneRoofType_ID would
            ' also match. The Object value is converted to Integer, and DBNull throws.
            HurricaneRoofTypeId = dr("hurricanerooftype_id")
        End Sub

        Public Property HurricaneRoofTypeId() As Integer
            Get
                Return Me.m_HurricaneRoofTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_HurricaneRoofTypeId = Value
            End Set
        End Property

    End Class
End Namespace
