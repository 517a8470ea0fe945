' Maps one KY tax-code footnote type row into a serializable object built on
' GenericDescriptionSystemObject, adding an id, a state id and a text footnote code. The row
' constructors pass the row to the base constructor, and the LoadObjectSpecificFromDataRow
' override reads those three columns.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class TaxCodeKYFootnoteType
    Inherits GenericDescriptionSystemObject

#Region " Instance Variables "

    <System.Runtime.Serialization.DataMember(Name:="TaxCodeKYFootnoteTypeId")> _
    Private m_TaxCodeKYFootnoteTypeId As Integer

    ''' <summary>
    ''' Read from state_id, the same column State loads its StateId from.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="StateId")> _
    Private m_StateId As Integer

    <System.Runtime.Serialization.DataMember(Name:="FootnoteCode")> _
    Private m_FootnoteCode As String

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
        ' Columns are looked up by name, so a missing one makes the DataRow indexer throw
        ' ArgumentException, and a DBNull id throws InvalidCastException in CInt.
        Me.TaxCodeKYFootnoteTypeId = CInt(dr("taxcodekyfootnotetype_id"))
        StateId = CInt(dr("state_id"))
        ' A null footnote_code loads as an empty string, never Nothing.
        Me.FootnoteCode = dr("footnote_code").ToString()
    End Sub

#End Region

#Region " Public Properties "

    Public Property TaxCodeKYFootnoteTypeId() As Integer
        Get
            Return Me.m_TaxCodeKYFootnoteTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.m_TaxCodeKYFootnoteTypeId = Value
        End Set
    End Property

    Public Property StateId() As Integer
        Get
            Return Me.m_StateId
        End Get
        Set(ByVal Value As Integer)
            Me.m_StateId = Value
        End Set
    End Property

    Public Property FootnoteCode() As String
        Get
            Return Me.m_FootnoteCode
        End Get
        Set(ByVal Value As String)
            Me.m_FootnoteCode = Value
        End Set
    End Property

#End Region

End Class
End Namespace
