' Wraps a state act type row; construction is delegated to GenericVersionObject and the override
' fills StateActTypeId from stateacttype_id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StateActType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Takes a DataRowView and hands it to the base constructor unchanged.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A missing stateacttype_id column makes the DataRow indexer throw ArgumentException
            ' before CInt runs.
            StateActTypeId = CInt(dr("stateacttype_id"))
        End Sub

        <DataMember(Name:="StateActTypeId")> Private m_StateActTypeId As Integer
        Public Property StateActTypeId() As Integer
            Get
                Return m_StateActTypeId
            End Get
            Set(ByVal value As Integer)
                m_StateActTypeId = value
            End Set
        End Property
    End Class
End Namespace
