' Reference-data type with a duration-uninhabitable type id and the inherited description, loaded
' from a DataRow through the base constructors.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class DurationUninhabitableType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="DurationUninhabitableTypeId")>
        Private m_DurationUninhabitableTypeId As Integer

#End Region

#Region "Public Properties"
        Public Property DurationUninhabitableTypeId() As Integer
            Get
                Return m_DurationUninhabitableTypeId
            End Get
            Set(ByVal value As Integer)
                m_DurationUninhabitableTypeId = value
            End Set
        End Property
#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The column name is written in mixed case, but DataRow lookup falls back to a
            ' case-insensitive match, so it still finds a lowercase column of that name.
            DurationUninhabitableTypeId = dr("DurationUninhabitableType_id")
            ' The description is set directly from dscr without ToString, so a null value throws
            ' an InvalidCastException instead of loading as empty.
            Description = dr("dscr")
        End Sub
    End Class
End Namespace
