' Wraps one fireplace type row as a serializable version object whose only state of its own is the
' Integer id read from fireplacetype_id.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FireplaceType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized under FireplaceTypeId by DataContractSerializer.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FireplaceTypeId")> _
        Private m_FireplaceTypeId As Integer

#Region "Constructors"

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A NULL or non-numeric fireplacetype_id throws here rather than leaving the id at 0.
            FireplaceTypeId = CInt(dr("fireplacetype_id"))
        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' Plain accessor over m_FireplaceTypeId with no validation, so any Integer, including 0 or
        ''' a negative, can be set.
        ''' </summary>
        Public Property FireplaceTypeId() As Integer
            Get
                Return m_FireplaceTypeId
            End Get
            Set(ByVal value As Integer)
                m_FireplaceTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
