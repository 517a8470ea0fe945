' Carries one swimming pool location type row for serialization; each data constructor forwards to
' GenericVersionObject and the override copies swimmingpoollocationtype_id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SwimmingPoolLocationType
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
            ' A row holding 2 yields SwimmingPoolLocationTypeId 2; DBNull or a missing column
            ' throws rather than defaulting to 0.
            SwimmingPoolLocationTypeId = CInt(dr("swimmingpoollocationtype_id"))
        End Sub

        ''' <summary>
        ''' The setter stores any Integer without a range check.
        ''' </summary>
        <DataMember(Name:="SwimmingPoolLocationTypeId")> Private m_SwimmingPoolLocationTypeId As Integer
        Public Property SwimmingPoolLocationTypeId() As Integer
            Get
                Return m_SwimmingPoolLocationTypeId
            End Get
            Set(ByVal value As Integer)
                m_SwimmingPoolLocationTypeId = value
            End Set
        End Property
    End Class
End Namespace
