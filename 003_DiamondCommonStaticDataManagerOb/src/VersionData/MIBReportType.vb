' Holds one MIB report type record as a serializable version object with an integer id and a code
' string. An instance starts empty or from a DataRow or DataRowView passed to
' GenericVersionObject. LoadObjectSpecificFromDataRow copies the two columns into the fields.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MIBReportType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MIBReportTypeId")> Private m_MIBReportTypeId As Integer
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
        ''' Writes mibreporttype_id and code straight into the fields. A missing column makes the
        ''' row indexer throw, and a DBNull value makes CInt or CStr throw.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.m_MIBReportTypeId = CInt(dr("mibreporttype_id"))
            Me.m_Code = CStr(dr("code"))
        End Sub

#End Region

#Region "Properties"

        Public Property MIBReportTypeId() As Integer
            Get
                Return m_MIBReportTypeId
            End Get
            Set
                m_MIBReportTypeId = Value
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
