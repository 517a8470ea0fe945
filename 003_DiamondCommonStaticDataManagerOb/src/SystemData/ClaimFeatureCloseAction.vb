' Holds a claim feature close action row: the base constructor takes the row, and the override
' reads the id and also sets the inherited Description from the dscr column.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFeatureCloseAction

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimFeatureCloseActionId")> _
        Private m_ClaimFeatureCloseActionId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException.
            ClaimFeatureCloseActionId = dr("claimfeaturecloseaction_id")
            ' Convert.ToString returns an empty string for DBNull, so a null dscr leaves
            ' Description empty rather than throwing.
            Description = Convert.ToString(dr("dscr"))
        End Sub

        Public Property ClaimFeatureCloseActionId() As Integer
            Get
                Return m_ClaimFeatureCloseActionId
            End Get

            Set(ByVal val As Integer)
                m_ClaimFeatureCloseActionId = val
            End Set
        End Property

    End Class
End Namespace
