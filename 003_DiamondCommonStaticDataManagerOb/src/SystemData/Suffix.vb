' Wraps one suffix lookup row as a serializable object built on
' GenericTableOrderDescriptionSystemObject. The DataRow and DataRowView constructors pass the row
' to the base constructor, and the LoadObjectSpecificFromDataRow override adds just the suffix_id
' key.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class Suffix
    Inherits GenericTableOrderDescriptionSystemObject

#Region " Instance Variables "

    ''' <summary>
    ''' Serialized as SuffixId; it is the only member this class adds.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="SuffixId")> _
    Private m_SuffixId As Integer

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
        ' CInt throws InvalidCastException if suffix_id is DBNull, and it parses text such as "3"
        ' to 3.
        Me.SuffixId = CInt(dr("suffix_id"))
    End Sub

#End Region

#Region " Public Properties "

    Public Property SuffixId() As Integer
        Get
            Return Me.m_SuffixId
        End Get
        Set(ByVal Value As Integer)
            Me.m_SuffixId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
