' Turns a secondary class usage row into a serializable object holding two integers: its own id
' and a secondary class type id. The data constructors pass the row to GenericVersionObject, and
' the override here copies both id columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SecondaryClassUsageType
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
            ' If either column is missing or DBNull the load throws; when the second read fails,
            ' SecondaryClassUsageTypeId has already been set.
            SecondaryClassUsageTypeId = CInt(dr("secondaryclassusagetype_id"))
            SecondaryClassTypeId = CInt(dr("secondaryclasstype_id"))
        End Sub

        ''' <summary>
        ''' With no Order given, DataContractSerializer writes members alphabetically, so this
        ''' member precedes SecondaryClassUsageTypeId in the XML.
        ''' </summary>
        <DataMember(Name:="SecondaryClassTypeId")> Private m_SecondaryClassTypeId As Integer
        Public Property SecondaryClassTypeId() As Integer
            Get
                Return m_SecondaryClassTypeId
            End Get
            Set(ByVal value As Integer)
                m_SecondaryClassTypeId = value
            End Set
        End Property

        <DataMember(Name:="SecondaryClassUsageTypeId")> Private m_SecondaryClassUsageTypeId As Integer
        Public Property SecondaryClassUsageTypeId() As Integer
            Get
                Return m_SecondaryClassUsageTypeId
            End Get
            Set(ByVal value As Integer)
                m_SecondaryClassUsageTypeId = value
            End Set
        End Property
    End Class
End Namespace
