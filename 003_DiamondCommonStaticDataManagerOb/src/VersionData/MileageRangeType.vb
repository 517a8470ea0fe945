' Holds a mileage range type as a serializable version object with one integer id. Row
' constructors defer to GenericVersionObject, and the override reads the id column.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MileageRangeType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MileageRangeTypeId")> Private m_MileageRangeTypeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Goes through the property setter, which only stores the value. A DBNull or absent
        ''' mileagerangetype_id column throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.MileageRangeTypeId = CInt(dr("mileagerangetype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MileageRangeTypeId() As Integer
            Get
                Return m_MileageRangeTypeId
            End Get
            Set
                m_MileageRangeTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
