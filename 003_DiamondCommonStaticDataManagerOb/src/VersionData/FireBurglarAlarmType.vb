' Wraps one fire burglar alarm type row as a serializable version object, adding only the Integer
' id loaded from fireburglaralarmtype_id to GenericVersionObject.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FireBurglarAlarmType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Private field serialized through the data contract under the name
        ''' FireBurglarAlarmTypeId.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FireBurglarAlarmTypeId")> _
        Private m_FireBurglarAlarmTypeId As Integer

#Region "Constructors"

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' There is no NULL handling: a DBNull id throws InvalidCastException, and a fractional
            ' 1.5 rounds to 2.
            FireBurglarAlarmTypeId = CInt(dr("fireburglaralarmtype_id"))
        End Sub

#Region "Public Properties"

        Public Property FireBurglarAlarmTypeId() As Integer
            Get
                Return m_FireBurglarAlarmTypeId
            End Get
            Set(ByVal value As Integer)
                m_FireBurglarAlarmTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
