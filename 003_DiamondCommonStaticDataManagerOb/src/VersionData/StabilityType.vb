' Carries one stability type row across DataContract and [Serializable] serialization, with
' GenericVersionObject given the row and stabilitytype_id read here.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StabilityType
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
            StabilityTypeId = CInt(dr("stabilitytype_id"))
        End Sub

        ''' <summary>
        ''' [Serializable] serialization keys on the field name m_StabilityTypeId while DataContract
        ''' uses the DataMember name, so both names matter for compatibility.
        ''' </summary>
        <DataMember(Name:="StabilityTypeId")> Private m_StabilityTypeId As Integer
        Public Property StabilityTypeId() As Integer
            Get
                Return m_StabilityTypeId
            End Get
            Set(ByVal value As Integer)
                m_StabilityTypeId = value
            End Set
        End Property
    End Class
End Namespace
