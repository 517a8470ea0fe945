' Carries one hurricane pressure type record as a GenericVersionObject subclass whose only data of
' its own is an integer id. Each constructor just forwards to the base class. On the row path,
' LoadObjectSpecificFromDataRow copies the hurricanepressuretype_id column through the property
' into the private field. Serialization reads and writes that field directly, under the data
' contract name HurricanePressureTypeId.
Namespace VersionData

    <Serializable(), _
        Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricanePressureType : Inherits GenericVersionObject
#Region " Protected Data Members "

        ''' <summary>
        ''' Both serializers fill this field without going through the setter; it holds 0 until it
        ''' is loaded or set.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="HurricanePressureTypeId")> _
        Private m_HurricanePressureTypeId As Integer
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
            ' The cell is an Object narrowed to Integer by VB conversion: 7 or "7" gives 7, 2.5
            ' rounds to 2, and DBNull throws rather than yielding 0.
            HurricanePressureTypeId = dr("hurricanepressuretype_id")
        End Sub

        Public Property HurricanePressureTypeId() As Integer
            Get
                Return Me.m_HurricanePressureTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_HurricanePressureTypeId = Value
            End Set
        End Property
    End Class
End Namespace
