' Holds a snowplow operations type row for DataContract and [Serializable] transport, built
' through GenericVersionObject with snowplowoperationstype_id read by the override.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SnowplowOperationsType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Accepts a DataRowView, such as an item enumerated from a DataView, and hands it to the
        ''' base constructor unchanged.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A value above Integer.MaxValue makes CInt throw OverflowException.
            SnowplowOperationsTypeId = CInt(dr("snowplowoperationstype_id"))
        End Sub

        <DataMember(Name:="SnowplowOperationsTypeId")> Private m_SnowplowOperationsTypeId As Integer
        Public Property SnowplowOperationsTypeId() As Integer
            Get
                Return m_SnowplowOperationsTypeId
            End Get
            Set(ByVal value As Integer)
                m_SnowplowOperationsTypeId = value
            End Set
        End Property
    End Class
End Namespace
