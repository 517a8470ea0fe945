' Represents a hurricane protection type as a version object holding one integer id. Every
' constructor goes straight to GenericVersionObject, and the row-based path fills the id from the
' hurricaneprotectiontype_id column through the override below. The id lives in a private field.
' Data contract serialization names it HurricaneProtectionTypeId from the attribute, while binary
' serialization uses the field name itself.
Namespace VersionData

    <Serializable(), _
           Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class HurricaneProtectionType : Inherits GenericVersionObject
#Region " Protected Data Members "

        <Runtime.Serialization.DataMember(Name:="HurricaneProtectionTypeId")> _
        Private m_HurricaneProtectionTypeId As Integer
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
            ' Leaves the id at 0, the Integer default.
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
            ' Only this type's column is read here. The DataRow name lookup ignores case, and a
            ' column that does not exist makes the indexer throw.
            HurricaneProtectionTypeId = dr("hurricaneprotectiontype_id")
        End Sub

        Public Property HurricaneProtectionTypeId() As Integer
            Get
                Return Me.m_HurricaneProtectionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_HurricaneProtectionTypeId = Value
            End Set
        End Property

    End Class
End Namespace
