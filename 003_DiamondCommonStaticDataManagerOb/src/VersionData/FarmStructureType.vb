' Holds one farm structure row as a serializable version object with two ids: a required Integer
' structure id and an optional Int16 barn building category id, both read in
' LoadObjectSpecificFromDataRow.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmStructureType
        Inherits GenericVersionObject

        <System.Runtime.Serialization.DataMember(Name:="FarmStructureTypeId")> _
        Private m_FarmStructureTypeId As Integer

        ''' <summary>
        ''' Int16 and Short are the same type, so the property below exposes this field without
        ''' conversion.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FarmBarnBuildingCategoryId")> _
        Private m_FarmBarnBuildingCategoryId As Int16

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
            FarmStructureTypeId = CInt(dr("farmstructuretype_id"))
            ' A NULL category skips the assignment, so the property keeps its prior value, which
            ' is 0 for a new object.
            If Not IsDBNull(dr("farmbarnbuildingcategory_id")) Then
                ' CShort throws OverflowException outside -32768 to 32767, so a stored 40000 fails
                ' the load after the structure id is already set.
                FarmBarnBuildingCategoryId = CShort(dr("farmbarnbuildingcategory_id"))
            End If
        End Sub

#Region "Public Properties"

        Public Property FarmStructureTypeId() As Integer
            Get
                Return m_FarmStructureTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmStructureTypeId = value
            End Set
        End Property

        Public Property FarmBarnBuildingCategoryId() As Short
            Get
                Return m_FarmBarnBuildingCategoryId
            End Get
            Set(ByVal value As Short)
                m_FarmBarnBuildingCategoryId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
