' Holds a masonry veneer limitation percentage type as a serializable version object whose only
' own data is its integer id. Rows reach it through the DataRow or DataRowView constructors, and
' the override reads the id column.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MasonryVeneerLimitationPercentageType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MasonryVeneerLimitationPercentageTypeId")> Private m_MasonryVeneerLimitationPercentageTypeId As Integer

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
        ''' Assigns through the property, whose setter only stores the value. CInt throws when the
        ''' column is DBNull, so the row must carry a value.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.MasonryVeneerLimitationPercentageTypeId = CInt(dr("masonryveneerlimitationpercentagetype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MasonryVeneerLimitationPercentageTypeId() As Integer
            Get
                Return m_MasonryVeneerLimitationPercentageTypeId
            End Get
            Set
                m_MasonryVeneerLimitationPercentageTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
