' Holds one metro request type record, with an integer id and a code string, as a serializable
' version object. It is built empty or from a DataRow or DataRowView passed to the base class. The
' override copies both columns into the fields.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MetroRequestType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MetroRequestTypeId")> Private m_MetroRequestTypeId As Integer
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
        ''' Fills the fields directly from metrorequesttype_id and code. CInt and CStr throw on
        ''' DBNull, so both columns must be present and non-null.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.m_MetroRequestTypeId = CInt(dr("metrorequesttype_id"))
            Me.m_Code = CStr(dr("code"))
        End Sub

#End Region

#Region "Properties"

        Public Property MetroRequestTypeId() As Integer
            Get
                Return m_MetroRequestTypeId
            End Get
            Set
                m_MetroRequestTypeId = Value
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
