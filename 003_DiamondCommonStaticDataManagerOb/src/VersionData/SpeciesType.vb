' Wraps one species type row, letting GenericVersionObject handle construction from a DataRow or
' DataRowView while the override reads speciestype_id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SpeciesType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            SpeciesTypeId = CInt(dr("speciestype_id"))
        End Sub

        ''' <summary>
        ''' The serialized element is named by the DataMember attribute, so changing that name
        ''' breaks readers expecting SpeciesTypeId.
        ''' </summary>
        <DataMember(Name:="SpeciesTypeId")> Private m_SpeciesTypeId As Integer
        Public Property SpeciesTypeId() As Integer
            Get
                Return m_SpeciesTypeId
            End Get
            Set(ByVal value As Integer)
                m_SpeciesTypeId = value
            End Set
        End Property
    End Class
End Namespace
