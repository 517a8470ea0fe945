' Wraps a hurricane water type record as a GenericVersionObject that adds one integer id. The
' constructors pass their arguments up to the base unchanged. The row-reading override fills the
' id from the hurricanewatertype_id column. Serialization carries the private field under the
' contract name HurricaneWaterTypeId.
Namespace VersionData
    <Serializable(), _
        Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricaneWaterType : Inherits GenericVersionObject
#Region " Protected Data Members "

        ''' <summary>
        ''' This field is private, so subclasses reach the id only through the property.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="HurricaneWaterTypeId")> _
        Private m_HurricaneWaterTypeId As Integer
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
            ' The DataRowView is handed over as is; nothing specific to this type happens here.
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
            ' The indexer lookup is case-insensitive. The Object result is narrowed to Integer, so
            ' text such as "4" converts to 4, while DBNull or text that is not a number throws.
            HurricaneWaterTypeId = dr("hurricanewatertype_id")
        End Sub

        Public Property HurricaneWaterTypeId() As Integer
            Get
                Return Me.m_HurricaneWaterTypeId
            End Get

            Set(ByVal Value As Integer)
                Me.m_HurricaneWaterTypeId = Value
            End Set
        End Property
    End Class
End Namespace
