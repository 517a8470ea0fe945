' Models a hurricane resistant type as a version object whose own state is a single integer id.
' The three constructors add nothing beyond the base call. Any work done when building from a
' DataRow or DataRowView therefore happens in GenericVersionObject and in the override below,
' which pulls hurricaneresistanttype_id from the row. Only the private field is marked for
' serialization, with HurricaneResistantTypeId as its data contract name.
Namespace VersionData

    <Serializable(), _
           Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricaneResistantType : Inherits GenericVersionObject
#Region " Protected Data Members "

        <Runtime.Serialization.DataMember(Name:="HurricaneResistantTypeId")> _
        Private m_HurricaneResistantTypeId As Integer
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
            ' The view is passed on untouched; this class has no separate handling for
            ' DataRowView.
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
            ' Conversion from the Object cell follows VB rules, so a Long 12 becomes 12. A value
            ' beyond Integer range overflows, and DBNull throws.
            HurricaneResistantTypeId = dr("hurricaneresistanttype_id")
        End Sub

        Public Property HurricaneResistantTypeId() As Integer
            Get
                Return Me.m_HurricaneResistantTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_HurricaneResistantTypeId = Value
            End Set
        End Property

    End Class
End Namespace
