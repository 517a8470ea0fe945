' Represents a primary heating type entry with one integer id. Unlike most sibling types, it
' derives from ACORDGenericVersionObject, so base construction and inherited members come from
' that class. The row override reads primaryheatingtype_id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PrimaryHeatingType : Inherits ACORDGenericVersionObject

    <DataMember(Name:="PrimaryHeatingTypeId")> Private m_PrimaryHeatingTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' A DBNull id throws on the implicit Integer conversion instead of loading as 0.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PrimaryHeatingTypeId = dr("primaryheatingtype_id")
    End Sub


#Region "Properties"
    Public Property PrimaryHeatingTypeId() As Integer
        Get
            Return m_PrimaryHeatingTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PrimaryHeatingTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
