' Holds one fire alarm type row as a serializable version object with an Integer id and an upload
' description string, both read from the row in LoadObjectSpecificFromDataRow.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FireAlarmType
        Inherits GenericVersionObject

        <System.Runtime.Serialization.DataMember(Name:="FireAlarmTypeId")> _
        Private m_FireAlarmTypeId As Integer

        ''' <summary>
        ''' Serialized as UploadDescription; it stays Nothing until a row load or the setter assigns
        ''' it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UploadDescription")> _
        Private m_UploadDescription As String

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
            ' The id is read first, so if this line throws, the description is never loaded.
            FireAlarmTypeId = CInt(dr("firealarmtype_id"))
            ' ToString turns a NULL upload_dscr into a string instead of raising an error, unlike
            ' the CInt read above.
            UploadDescription = dr("upload_dscr").ToString()
        End Sub

#Region "Public Properties"

        Public Property FireAlarmTypeId() As Integer
            Get
                Return m_FireAlarmTypeId
            End Get
            Set(ByVal value As Integer)
                m_FireAlarmTypeId = value
            End Set
        End Property

        Public Property UploadDescription() As String
            Get
                Return m_UploadDescription
            End Get
            Set(ByVal value As String)
                m_UploadDescription = value
            End Set
        End Property

#End Region

    End Class

End Namespace
