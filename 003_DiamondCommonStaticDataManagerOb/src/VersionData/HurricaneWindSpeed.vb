' Represents a hurricane wind speed entry as a version object whose own field is one integer id.
' Construction is delegated to GenericVersionObject in every overload. The override below supplies
' the id from hurricanewindspeed_id when loading a row. The serialized state is the private field,
' named HurricaneWindSpeedId in the data contract.
Namespace VersionData
    <Serializable(), _
    Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricaneWindSpeed : Inherits GenericVersionObject
#Region " Protected Data Members "

        ''' <summary>
        ''' Both serializers write the field itself, so the setter below is skipped on
        ''' deserialization.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="HurricaneWindSpeedId")> _
        Private m_HurricaneWindSpeedId As Integer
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
            ' The stored value is an identifier read from the row; it is converted to Integer and
            ' throws on DBNull.
            HurricaneWindSpeedId = dr("hurricanewindspeed_id")
        End Sub

        ''' <summary>
        ''' This is a simple pass-through accessor that does not validate the value.
        ''' </summary>
        Public Property HurricaneWindSpeedId() As Integer
            Get
                Return Me.m_HurricaneWindSpeedId
            End Get
            Set(ByVal Value As Integer)
                Me.m_HurricaneWindSpeedId = Value
            End Set
        End Property
    End Class
End Namespace
