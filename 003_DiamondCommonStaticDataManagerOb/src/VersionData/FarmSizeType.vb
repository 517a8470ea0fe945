' Carries one farm size row as a serializable version object whose only addition to
' GenericVersionObject is an Integer id, filled from the farmsizetype_id column.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmSizeType
        Inherits GenericVersionObject

        ''' <summary>
        ''' DataContractSerializer writes this private field under the name FarmSizeTypeId; the
        ''' property has no DataMember attribute and is not serialized separately.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FarmSizeTypeId")> _
        Private m_FarmSizeTypeId As Integer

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
            ' There is no NULL check, so a DBNull id makes CInt throw InvalidCastException.
            FarmSizeTypeId = CInt(dr("farmsizetype_id"))
        End Sub

#Region "Public Properties"

        Public Property FarmSizeTypeId() As Integer
            Get
                Return m_FarmSizeTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmSizeTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
