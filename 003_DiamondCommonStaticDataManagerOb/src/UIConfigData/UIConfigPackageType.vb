' Holds one UI configuration package type as an integer id with its description. It is loaded from
' a DataRow through the inherited loaders and its LoadObjectSpecificFromDataRow override, or
' restored by contract serialization.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace UIConfigData
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIConfigPackageType
        Inherits UIConfigObjectBase

        ''' <summary>
        ''' Several other types here store UIConfigPackageTypeId under this same DataMember name, so
        ''' serialized payloads share one element name for it.
        ''' </summary>
        <DataMember(Name:="UIConfigPackageTypeId")> _
        Private m_UIConfigPackageTypeId As Integer
        <DataMember(Name:="Description")> _
        Private m_Description As String

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        Public Sub New(ByVal drv As DataRowView)
            LoadFromDataRowView(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            LoadFromDataRow(dr)
        End Sub 'New

        ''' <summary>
        ''' uiconfigpackagetype_id must be present and non-null or the CType conversion throws; a
        ''' DBNull dscr becomes an empty string.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIConfigPackageTypeId = CType(dr("uiconfigpackagetype_id"), Integer)
            Description = dr("dscr").ToString
        End Sub 'LoadObjectSpecificFromDataRow

        Public Property UIConfigPackageTypeId() As Integer
            Get
                Return m_UIConfigPackageTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageTypeId = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

    End Class
End Namespace
