' Holds one secured community type row; construction goes through GenericVersionObject and the
' override reads the single id column.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SecuredCommunityType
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
            ' CInt also converts numeric strings and rounds fractions to the nearest even integer,
            ' so a stored 2.5 loads as 2 and "12" as 12, while values beyond Integer range throw.
            SecuredCommunityTypeId = CInt(dr("securedcommunitytype_id"))
        End Sub

        <DataMember(Name:="SecuredCommunityTypeId")> Private m_SecuredCommunityTypeId As Integer
        Public Property SecuredCommunityTypeId() As Integer
            Get
                Return m_SecuredCommunityTypeId
            End Get
            Set(ByVal value As Integer)
                m_SecuredCommunityTypeId = value
            End Set
        End Property
    End Class
End Namespace
