' Maps one SIC type row into a serializable object built on GenericDescriptionSystemObject, adding
' an integer id and a text code. Both row constructors hand the row to the base constructor, and
' the DataRowView form passes its underlying Row. The LoadObjectSpecificFromDataRow override reads
' the sictype_id and code columns.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class SICType
    Inherits GenericDescriptionSystemObject

#Region " Instance Variables "

    <System.Runtime.Serialization.DataMember(Name:="SICTypeId")> _
    Private m_SICTypeId As Integer

    <System.Runtime.Serialization.DataMember(Name:="Code")> _
    Private m_Code As String

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub

#End Region

#Region " Overridden Methods "

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' CInt throws InvalidCastException on a DBNull sictype_id, while a null code becomes an
        ' empty string through ToString.
        SICTypeId = CInt(dr("sictype_id"))
        Code = dr("code").ToString()
    End Sub

#End Region

#Region " Public Properties "

    Public Property SICTypeId() As Integer
        Get
            Return Me.m_SICTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.m_SICTypeId = Value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return Me.m_Code
        End Get
        Set(ByVal Value As String)
            Me.m_Code = Value
        End Set
    End Property

#End Region

End Class
End Namespace
