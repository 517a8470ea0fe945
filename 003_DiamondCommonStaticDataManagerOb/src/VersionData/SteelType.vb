' Represents one steel type row, built through GenericVersionObject with steeltype_id copied into
' SteelTypeId by the override.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SteelType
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
            ' A value of 2 loads as 2, while 2.5 rounds to 2 and 3.5 to 4 under CInt banker's
            ' rounding.
            SteelTypeId = CInt(dr("steeltype_id"))
        End Sub

        <DataMember(Name:="SteelTypeId")> Private m_SteelTypeId As Integer
        Public Property SteelTypeId() As Integer
            Get
                Return m_SteelTypeId
            End Get
            Set(ByVal value As Integer)
                m_SteelTypeId = value
            End Set
        End Property
    End Class
End Namespace
