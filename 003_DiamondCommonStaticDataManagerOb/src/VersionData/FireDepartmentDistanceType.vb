' Holds one fire department distance row as a serializable version object; although the class name
' ends in Type, its single Integer field, its property and its contract name all use
' FireDepartmentDistanceId.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FireDepartmentDistanceType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized clients see this contract name.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FireDepartmentDistanceId")> _
        Private m_FireDepartmentDistanceId As Integer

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
            ' Reads the firedepartmentdistance_id column; CInt throws on DBNull, so the row must
            ' carry an id.
            FireDepartmentDistanceId = CInt(dr("firedepartmentdistance_id"))
        End Sub

#Region "Public Properties"

        Public Property FireDepartmentDistanceId() As Integer
            Get
                Return m_FireDepartmentDistanceId
            End Get
            Set(ByVal value As Integer)
                m_FireDepartmentDistanceId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
