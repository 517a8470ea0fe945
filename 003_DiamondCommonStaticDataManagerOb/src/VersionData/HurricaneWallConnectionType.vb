' Represents a hurricane wall connection type as a version object with a single integer id. Every
' constructor only calls its base counterpart. Row loading goes through the override, which copies
' hurricanewallconnectiontype_id into the property, and the property writes the private field.
' That field is the serialized state, published in the data contract as
' HurricaneWallConnectionTypeId.
Namespace VersionData
    <Serializable(), _
        Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricaneWallConnectionType : Inherits GenericVersionObject
#Region " Protected Data Members "

        <Runtime.Serialization.DataMember(Name:="HurricaneWallConnectionTypeId")> _
        Private m_HurricaneWallConnectionTypeId As Integer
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
            ' No fields are set here, so the id is 0 until assigned.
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
            ' The cell value is converted with VB rules: a Short 3 becomes 3, a Decimal 3.5 rounds
            ' to 4, and DBNull throws.
            HurricaneWallConnectionTypeId = dr("hurricanewallconnectiontype_id")
        End Sub

        ''' <summary>
        ''' Reads and writes the private field directly; no range or existence check is made against
        ''' any table.
        ''' </summary>
        Public Property HurricaneWallConnectionTypeId() As Integer
            Get
                Return Me.m_HurricaneWallConnectionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_HurricaneWallConnectionTypeId = Value
            End Set
        End Property
    End Class
End Namespace
