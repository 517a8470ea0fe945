' Represents one completion type row as a serializable version object holding only its id. The id
' is read from completiontype_id after the DataRow or DataRowView constructor passes the row to
' GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class CompletionType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="CompletionTypeId")> _
        Private m_CompletionTypeId As Integer
#End Region

        ''' <summary>
        ''' Leaves CompletionTypeId at 0 until it is set.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The implicit conversion to Integer throws InvalidCastException on DBNull or on
            ' non-numeric text.
            CompletionTypeId = dr("completiontype_id")
        End Sub

        ''' <summary>
        ''' Value of the CompletionTypeId
        ''' </summary>
        Public Property CompletionTypeId() As Integer
            Get
                Return m_CompletionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CompletionTypeId = Value
            End Set
        End Property
    End Class
End Namespace
