' Represents a shutter type row, populated by passing a DataRow or DataRowView to
' GenericVersionObject, with shuttertype_id copied into ShutterTypeId by the override.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class ShutterType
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
            ShutterTypeId = CInt(dr("shuttertype_id"))
        End Sub

        ''' <summary>
        ''' The setter accepts any Integer, including 0 and negatives; nothing ties the value to an
        ''' existing shutter type row.
        ''' </summary>
        <DataMember(Name:="ShutterTypeId")> Private m_ShutterTypeId As Integer
        Public Property ShutterTypeId() As Integer
            Get
                Return m_ShutterTypeId
            End Get
            Set(ByVal value As Integer)
                m_ShutterTypeId = value
            End Set
        End Property
    End Class
End Namespace
