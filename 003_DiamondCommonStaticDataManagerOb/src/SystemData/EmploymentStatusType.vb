Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Defines the Database entity object EmploymentStatusType.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EmploymentStatusType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="EmploymentStatusTypeId")> _
        Private m_EmploymentStatusTypeId As Integer

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

        ''' <summary>
        ''' Populates the class from a specific row within a DataTable.
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The id is required, and DBNull throws InvalidCastException.
            EmploymentStatusTypeId = CInt(dr("employmentstatustype_id"))
            ' ToString maps a DBNull "dscr" to an empty Description. The flood types read the same
            ' column with CStr, which throws on DBNull.
            Description = dr("dscr").ToString
        End Sub

        Public Property EmploymentStatusTypeId() As Integer
            Set(ByVal Value As Integer)
                m_EmploymentStatusTypeId = Value
            End Set
            Get
                Return m_EmploymentStatusTypeId
            End Get
        End Property
    End Class
End Namespace
