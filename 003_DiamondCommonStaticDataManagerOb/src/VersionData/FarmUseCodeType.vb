' Holds one farm use code row as a serializable version object; the constructors pass straight to
' GenericVersionObject, and this class adds only the Integer id loaded from farmusecodetype_id.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmUseCodeType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Written as FarmUseCodeTypeId in the data contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FarmUseCodeTypeId")> _
        Private m_FarmUseCodeTypeId As Integer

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
            ' A row lacking a farmusecodetype_id column raises ArgumentException, and a NULL value
            ' makes CInt throw.
            FarmUseCodeTypeId = CInt(dr("farmusecodetype_id"))
        End Sub

#Region "Public Properties"

        Public Property FarmUseCodeTypeId() As Integer
            Get
                Return m_FarmUseCodeTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmUseCodeTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
