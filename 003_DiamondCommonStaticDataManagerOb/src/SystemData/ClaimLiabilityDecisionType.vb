' Represents one claim liability decision type lookup row. Alongside the base description data, it
' keeps its own id and a separate Dscr string, both filled from the row in
' LoadObjectSpecificFromDataRow.
Imports System.Runtime.Serialization
Namespace SystemData
    ''' <summary>
    ''' claim liability decision types (Liable, Not Liable, etc.)
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimLiabilityDecisionType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimLiabilityDecisionTypeId")> Private m_ClaimLiabilityDecisionTypeId As Integer
        ''' <summary>
        ''' Dscr is its own field, separate from any description held by the base class, and is
        ''' serialized under the name Dscr.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Dscr")> Private m_Dscr As String
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ClaimLiabilityDecisionTypeId = CInt(dr("claimliabilitydecisiontype_id"))
            ' CStr throws InvalidCastException on DBNull, so a null dscr column fails the whole
            ' load. By contrast, dr(...).ToString would yield an empty string.
            Me.Dscr = CStr(dr("dscr"))
        End Sub

#End Region

#Region " Properties "


        Public Property ClaimLiabilityDecisionTypeId() As Integer
            Get
                Return m_ClaimLiabilityDecisionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimLiabilityDecisionTypeId = Value
            End Set
        End Property

        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal Value As String)
                m_Dscr = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
