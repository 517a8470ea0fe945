' Holds one CompanyLOB record that joins a company id to a LOB id. LoadObjectSpecificFromDataRow
' copies the companylob_id, company_id and lob_id columns into three integer fields. The
' properties expose these fields, and data contract serialization reads and writes them directly.
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Class that represents a/an CompanyLOB
    ''' </summary>
    ''' <remarks>CompanyLOB class</remarks>
    <Serializable()> _
    <Global.System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CompanyLOB
        Inherits GenericDescriptionSystemObject

        ' Fields
        <DataMember(Name:="CompanyLOBId")> _
        Private m_CompanyLOBId As Integer

        ''' <summary>
        ''' CompanyId and LOBId are plain integers copied from the row. Nothing in this class checks
        ''' that they point to an existing company or LOB record.
        ''' </summary>
        <DataMember(Name:="CompanyId")> _
        Private m_CompanyId As Integer

        <DataMember(Name:="LOBId")> _
        Private m_LOBId As Integer

        Public Sub New()
            ' NOOP
        End Sub


        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Each CType throws InvalidCastException on DBNull, so a row with a null key fails part
        ''' way through the method, and the properties assigned before the failing line keep their
        ''' new values.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' DataRow to Object Mapping
            CompanyLOBId = CType(dr("companylob_id"), Integer)
            CompanyId = CType(dr("company_id"), Integer)
            LOBId = CType(dr("lob_id"), Integer)
        End Sub

        Public Property CompanyLOBId() As Integer
            Get
                Return m_CompanyLOBId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyLOBId = Value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

        Public Property LOBId() As Integer
            Get
                Return m_LOBId
            End Get
            Set(ByVal Value As Integer)
                m_LOBId = Value
            End Set
        End Property

    End Class
End Namespace
