' Holds a hurricane wind speed type record as a version object extending GenericVersionObject with
' one integer id. All three constructors only forward to the base class. The type-specific loading
' step reads hurricanewindspeedtype_id from the row into the property. The private backing field
' is what gets serialized, with the contract name HurricaneWindSpeedTypeId.
Namespace VersionData
    <Serializable(), _
      Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricaneWindSpeedType : Inherits GenericVersionObject
#Region " Protected Data Members "

        ''' <summary>
        ''' The data contract name is set explicitly, so renaming this field changes binary
        ''' serialization but not the contract element.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="HurricaneWindSpeedTypeId")> _
        Private m_HurricaneWindSpeedTypeId As Integer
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
            ' A missing column makes the DataRow indexer throw, and DBNull fails the Integer
            ' conversion; neither case falls back to 0.
            HurricaneWindSpeedTypeId = dr("hurricanewindspeedtype_id")
        End Sub

        ''' <summary>
        ''' The getter and setter touch only the private field and do no checking.
        ''' </summary>
        Public Property HurricaneWindSpeedTypeId() As Integer
            Get
                Return Me.m_HurricaneWindSpeedTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_HurricaneWindSpeedTypeId = Value
            End Set
        End Property
    End Class
End Namespace
