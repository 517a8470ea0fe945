' Wraps one claim financial level lookup row: the base constructor receives the row, and the
' override reads claimfinanciallevel_id into the Integer id, which is serialized as
' ClaimFinancialLevelId.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFinancialLevel

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimFinancialLevelId")> _
        Private m_ClaimFinancialLevelId As Integer

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Uses the view's underlying row, so both row constructors go through the same base call.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Implicit conversion: an Int16 3 gives 3, a DBNull cell throws InvalidCastException,
            ' and a value beyond the Int32 range throws OverflowException.
            ClaimFinancialLevelId = dr("claimfinanciallevel_id")
        End Sub

        Public Property ClaimFinancialLevelId() As Integer
            Get
                Return m_ClaimFinancialLevelId
            End Get

            Set(ByVal value As Integer)
                m_ClaimFinancialLevelId = value
            End Set
        End Property

    End Class
End Namespace
