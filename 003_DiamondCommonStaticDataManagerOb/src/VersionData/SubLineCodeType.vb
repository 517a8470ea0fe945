' Holds a sub line code type row for DataContract and [Serializable] use, built through
' GenericVersionObject with sublinecodetype_id read by the override.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SubLineCodeType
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
            ' Only the id is read, as an integer; a value such as 10 loads as 10 and DBNull
            ' throws.
            SubLineCodeTypeId = CInt(dr("sublinecodetype_id"))
        End Sub

        ''' <summary>
        ''' Changing the DataMember name would change the element name that serialized clients see.
        ''' </summary>
        <DataMember(Name:="SubLineCodeTypeId")> Private m_SubLineCodeTypeId As Integer
        Public Property SubLineCodeTypeId() As Integer
            Get
                Return m_SubLineCodeTypeId
            End Get
            Set(ByVal value As Integer)
                m_SubLineCodeTypeId = value
            End Set
        End Property
    End Class
End Namespace
