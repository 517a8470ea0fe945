' Represents one lookup row as a GenericVersionObject plus an integer id, serialized under
' "RatingConstructionProtectionCodeTypeId". The base constructors take the row, and the override
' reads only this type's column.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RatingConstructionProtectionCodeType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RatingConstructionProtectionCodeTypeId")> _
        Private m_RatingConstructionProtectionCodeTypeId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Uses an implicit Object-to-Integer conversion, so the column must be numeric and
        ''' non-null; otherwise InvalidCastException stops the load.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RatingConstructionProtectionCodeTypeId = dr.Item("ratingconstructionprotectioncodetype_id")
        End Sub

        Public Property RatingConstructionProtectionCodeTypeId() As Integer
            Get
                Return Me.m_RatingConstructionProtectionCodeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RatingConstructionProtectionCodeTypeId = value
            End Set
        End Property
    End Class
End Namespace
