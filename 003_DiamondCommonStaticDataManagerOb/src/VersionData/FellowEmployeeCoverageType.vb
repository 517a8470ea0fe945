' Represents one fellow employee coverage row as a serializable version object: the DataRow and
' DataRowView constructors hand the row to GenericVersionObject, and the override reads
' fellowemployeecoveragetype_id into the class's one Integer.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FellowEmployeeCoverageType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Only this field, not the property, carries the DataMember attribute.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FellowEmployeeCoverageTypeId")> _
        Private m_FellowEmployeeCoverageTypeId As Integer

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
            ' Integer columns convert directly; a decimal 3.5 would round to 4, and a NULL throws
            ' InvalidCastException.
            FellowEmployeeCoverageTypeId = CInt(dr("fellowemployeecoveragetype_id"))
        End Sub

#Region "Public Properties"

        Public Property FellowEmployeeCoverageTypeId() As Integer
            Get
                Return m_FellowEmployeeCoverageTypeId
            End Get
            Set(ByVal value As Integer)
                m_FellowEmployeeCoverageTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
