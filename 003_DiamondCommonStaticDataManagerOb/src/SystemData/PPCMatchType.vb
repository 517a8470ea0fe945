Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' PPCMatchType record. It adds an id and a match code to what the base class holds.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PPCMatchType
        Inherits GenericDescriptionSystemObject
        ''' <summary>
        ''' Gets or sets the PPC Match TypeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PPCMatchTypeId")> _
        Private m_PPCMatchTypeId As Integer

        ''' <summary>
        ''' Gets or sets the Match Code property value
        ''' </summary>
        <DataMember(Name:="MatchCode")> _
        Private m_MatchCode As String

        ''' <summary>
        ''' Initializes a new instance of the PPCMatchType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PPCMatchType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PPCMatchType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A null id throws InvalidCastException, and a missing column throws
            ' ArgumentException.
            PPCMatchTypeId = CInt(dr("ppcmatchtype_id"))
            ' MatchCode keeps the column text untrimmed, and a null loads as an empty string. An
            ' instance from New() holds Nothing, so comparisons should allow for both.
            MatchCode = dr("match_code").ToString()
        End Sub

        Public Property PPCMatchTypeId() As Integer
            Get
                Return m_PPCMatchTypeId
            End Get
            Set(ByVal value As Integer)
                m_PPCMatchTypeId = value
            End Set
        End Property

        Public Property MatchCode() As String
            Get
                Return m_MatchCode
            End Get
            Set(ByVal value As String)
                m_MatchCode = value
            End Set
        End Property
    End Class

End Namespace
