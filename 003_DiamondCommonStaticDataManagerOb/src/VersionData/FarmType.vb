' Represents one farm type row as a serializable version object, adding to GenericVersionObject
' just the Integer id read from farmtype_id.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmType
        Inherits GenericVersionObject

        ''' <summary>
        ''' DataContractSerializer writes this field as FarmTypeId, and the Serializable attribute
        ''' also covers it for formatter-based serialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FarmTypeId")> _
        Private m_FarmTypeId As Integer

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
            ' A DBNull or non-numeric value throws here; numeric values with fractions are
            ' rounded, so 7.5 becomes 8.
            FarmTypeId = CInt(dr("farmtype_id"))
        End Sub

#Region "Public Properties"

        Public Property FarmTypeId() As Integer
            Get
                Return m_FarmTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
