' Represents one storm shutter type row; the data constructors defer to GenericVersionObject and
' the override stores stormshuttertype_id as an integer.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StormShutterType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Leaves StormShutterTypeId at 0.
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
            ' For a row holding 1 this sets StormShutterTypeId to 1; a value past Integer.MaxValue
            ' throws OverflowException.
            StormShutterTypeId = CInt(dr("stormshuttertype_id"))
        End Sub

        <DataMember(Name:="StormShutterTypeId")> Private m_StormShutterTypeId As Integer
        Public Property StormShutterTypeId() As Integer
            Get
                Return m_StormShutterTypeId
            End Get
            Set(ByVal value As Integer)
                m_StormShutterTypeId = value
            End Set
        End Property
    End Class
End Namespace
