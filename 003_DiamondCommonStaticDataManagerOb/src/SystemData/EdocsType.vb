Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Defines the Database entity object EdocsType.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EdocsType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Callers bind to the contract name "EdocsTypeId", not to the field name, so this string
        ''' must stay stable.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="EdocsTypeId")> _
        Private m_EdocsTypeId As Integer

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
            ' Convert.ToInt32 throws InvalidCastException on DBNull. Fractional values round to
            ' even, so 2.5 becomes 2 and 3.5 becomes 4.
            EdocsTypeId = Convert.ToInt32(dr("edocstype_id"))
        End Sub

        Public Property EdocsTypeId() As Integer
            Set(ByVal Value As Integer)
                m_EdocsTypeId = Value
            End Set
            Get
                Return m_EdocsTypeId
            End Get
        End Property

    End Class
End Namespace
