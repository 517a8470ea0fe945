' Maps one lookup row to a serializable object: the base class receives the row, and the override
' reads the claimbenefittypecode_id column into the Integer id, which is serialized under the
' contract name ClaimBenefitTypeCodeId.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimBenefitTypeCode

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimBenefitTypeCodeId")> _
        Private m_ClaimBenefitTypeCodeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The Object cell is converted implicitly, so a DBNull cell throws
            ' InvalidCastException and a value outside the Int32 range throws OverflowException.
            ClaimBenefitTypeCodeId = dr("claimbenefittypecode_id")
        End Sub

        Public Property ClaimBenefitTypeCodeId() As Integer
            Get
                Return m_ClaimBenefitTypeCodeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimBenefitTypeCodeId = value
            End Set
        End Property

    End Class
End Namespace
