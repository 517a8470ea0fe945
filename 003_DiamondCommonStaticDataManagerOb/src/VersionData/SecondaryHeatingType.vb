' Wraps a secondary heating type row for serialization, relying on GenericVersionObject for
' construction from a DataRow or DataRowView and reading secondaryheatingtype_id itself.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SecondaryHeatingType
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
            ' For a row holding 3 the property becomes 3; an object built with the parameterless
            ' constructor keeps the Integer default of 0 until it is set.
            SecondaryHeatingTypeId = CInt(dr("secondaryheatingtype_id"))
        End Sub

        <DataMember(Name:="SecondaryHeatingTypeId")> Private m_SecondaryHeatingTypeId As Integer
        Public Property SecondaryHeatingTypeId() As Integer
            Get
                Return m_SecondaryHeatingTypeId
            End Get
            Set(ByVal value As Integer)
                m_SecondaryHeatingTypeId = value
            End Set
        End Property
    End Class
End Namespace
