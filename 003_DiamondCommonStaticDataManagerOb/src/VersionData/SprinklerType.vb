' Represents a sprinkler type row; each data constructor forwards its argument to
' GenericVersionObject and the override copies sprinklertype_id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SprinklerType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Builds an empty instance with SprinklerTypeId at 0.
        ''' </summary>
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
            ' CInt accepts any numeric column type, so a decimal 5.0 or a string "5" both load as
            ' 5.
            SprinklerTypeId = CInt(dr("sprinklertype_id"))
        End Sub

        <DataMember(Name:="SprinklerTypeId")> Private m_SprinklerTypeId As Integer
        Public Property SprinklerTypeId() As Integer
            Get
                Return m_SprinklerTypeId
            End Get
            Set(ByVal value As Integer)
                m_SprinklerTypeId = value
            End Set
        End Property
    End Class
End Namespace
