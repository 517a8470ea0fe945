' Links a minimum percentage rented-or-used type id to a coverage code id in a serializable
' version object. Rows handed to the DataRow or DataRowView constructors go to
' GenericVersionObject, and the override reads both integer columns. Both ids are plain read-write
' properties with no checks on their values.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MinimumPercentageRentedUsedType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MinimumPercentageRentedUsedTypeId")> Private m_MinimumPercentageRentedUsedTypeId As Integer
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer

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
        ''' Sets both ids through their properties, which only store the values. Each column must
        ''' exist and hold a non-null value convertible by CInt, or the load throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            MinimumPercentageRentedUsedTypeId = CInt(dr("minimumpercentagerentedusedtype_id"))
            CoverageCodeId = CInt(dr("coveragecode_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MinimumPercentageRentedUsedTypeId() As Integer
            Get
                Return m_MinimumPercentageRentedUsedTypeId
            End Get
            Set
                m_MinimumPercentageRentedUsedTypeId = Value
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set
                m_CoverageCodeId = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
