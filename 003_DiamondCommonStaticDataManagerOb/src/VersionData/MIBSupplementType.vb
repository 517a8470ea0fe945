' Holds one MIB supplement type record as a serializable version object with an integer id and a
' code string. Instances start empty or from a DataRow or DataRowView given to
' GenericVersionObject. The row-loading override fills both fields from matching columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MIBSupplementType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MIBSupplementTypeId")> Private m_MIBSupplementTypeId As Integer
        <DataMember(Name:="Code")> Private m_Code As String

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Copies mibsupplementtype_id and code directly into the backing fields. An absent column
        ''' or a DBNull in either column throws rather than leaving a default value.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.m_MIBSupplementTypeId = CInt(dr("mibsupplementtype_id"))
            Me.m_Code = CStr(dr("code"))
        End Sub

#End Region

#Region "Properties"

        Public Property MIBSupplementTypeId() As Integer
            Get
                Return m_MIBSupplementTypeId
            End Get
            Set
                m_MIBSupplementTypeId = Value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set
                m_Code = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
