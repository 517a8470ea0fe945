' Holds one specified perils type row as a serializable object whose own data is the integer from
' specifiedperilstype_id, with row construction passed to GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SpecifiedPerilsType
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
            ' For a row holding 12 this sets SpecifiedPerilsTypeId to 12; DBNull or a missing
            ' column throws instead.
            SpecifiedPerilsTypeId = CInt(dr("specifiedperilstype_id"))
        End Sub

        <DataMember(Name:="SpecifiedPerilsTypeId")> Private m_SpecifiedPerilsTypeId As Integer
        Public Property SpecifiedPerilsTypeId() As Integer
            Get
                Return m_SpecifiedPerilsTypeId
            End Get
            Set(ByVal value As Integer)
                m_SpecifiedPerilsTypeId = value
            End Set
        End Property
    End Class
End Namespace
