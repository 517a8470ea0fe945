' Carries one claim close reason row with its id, an enabled flag, a sort position and two Boolean
' options, all serialized under their DataMember names. The row goes to the base constructor, and
' the override reads five columns in turn. Any conversion failure throws out of the load, so that
' constructor never returns a partly filled object.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimCloseReason

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimCloseReasonId")> _
        Private m_ClaimCloseReasonId As Integer

        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean

        ''' <summary>
        ''' Holds the sort_order value as it was read; nothing in this class reorders anything by
        ''' it.
        ''' </summary>
        <DataMember(Name:="SortOrder")> _
        Private m_SortOrder As Integer

        <DataMember(Name:="LossPaymentIsRequired")> _
        Private m_LossPaymentIsRequired As Boolean

        <DataMember(Name:="AutofillORMInformation")> _
        Private m_AutofillORMInformation As Boolean

        ''' <summary>
        ''' The parameterless constructor leaves the id and the sort order at 0 and every flag
        ''' False.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ClaimCloseReasonId = dr("claimclosereason_id")
            Enabled = Convert.ToBoolean(dr("enabled"))
            ' SortOrder and LossPaymentIsRequired use VB implicit conversion, while the other two
            ' flags use Convert.ToBoolean; in both cases a DBNull cell throws
            ' InvalidCastException.
            SortOrder = dr("sort_order")
            LossPaymentIsRequired = dr("loss_payment_is_required")
            ' A numeric cell of 1 gives True and 0 gives False.
            AutofillORMInformation = Convert.ToBoolean(dr("autofill_orm_information"))
        End Sub

        Public Property ClaimCloseReasonId() As Integer
            Get
                Return m_ClaimCloseReasonId
            End Get

            Set(ByVal value As Integer)
                m_ClaimCloseReasonId = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get

            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property

        Public Property SortOrder() As Integer
            Get
                Return m_SortOrder
            End Get

            Set(ByVal value As Integer)
                m_SortOrder = value
            End Set
        End Property

        Public Property LossPaymentIsRequired() As Boolean
            Get
                Return m_LossPaymentIsRequired
            End Get

            Set(ByVal value As Boolean)
                m_LossPaymentIsRequired = value
            End Set
        End Property

        Public Property AutofillORMInformation() As Boolean
            Get
                Return m_AutofillORMInformation
            End Get

            Set(ByVal value As Boolean)
                m_AutofillORMInformation = value
            End Set
        End Property

    End Class
End Namespace
