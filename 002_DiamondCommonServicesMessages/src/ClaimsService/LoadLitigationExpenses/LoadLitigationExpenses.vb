' Declares the LoadLitigationExpenses messages. RequestData names a claim control id, a claimant
' number and a budget start date held in an InsDateTime. ResponseData returns two legal expense
' amounts, a pre-existing one and an actual one. Three serialization callbacks move an empty date
' into its nothing state before writing, and back to empty after writing and after reading.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Reinsurance

Namespace ClaimsService.LoadLitigationExpenses

    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region "Member Declarations"

        ''' <summary>
        ''' These keys are omitted at 0 and arrive as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer
        ''' <summary>
        ''' The date field is Protected, so a subclass can reach it without the SetFieldValue path
        ''' used by the property setter.
        ''' </summary>
        <DataMember(Name:="BudgetStartDate", EmitDefaultValue:=False)> _
        Protected m_BudgetStartDate As Objects.InsDateTime

#End Region

#Region "Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
        Public Property BudgetStartDate As Objects.InsDateTime
            Get
                Return m_BudgetStartDate
            End Get
            Set(value As Objects.InsDateTime)
                SetFieldValue(m_BudgetStartDate, value, "BudgetStartDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Before writing, a date that reports IsEmpty is switched to its nothing state by
        ''' SetToNothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If m_BudgetStartDate.IsEmpty Then
                m_BudgetStartDate.SetToNothing()
            End If
        End Sub
        ''' <summary>
        ''' After writing, a date in the nothing state is switched back with SetToEmpty. A date that
        ''' was empty before writing is empty again afterwards, and one already in the nothing state
        ''' also ends up empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_BudgetStartDate.IsNothing Then
                m_BudgetStartDate.SetToEmpty()
            End If
        End Sub
        ''' <summary>
        ''' After reading, the same conversion gives readers of BudgetStartDate an empty date rather
        ''' than the nothing state.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_BudgetStartDate.IsNothing Then
                m_BudgetStartDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits Services.Messages.ResponseDataBase

#Region "Member Declarations"

        ''' <summary>
        ''' Decimal amounts of 0 are omitted and read back as 0, so a zero amount and an unset one
        ''' look the same to the caller.
        ''' </summary>
        <DataMember(Name:="LegalExpensePreExistingAmount", EmitDefaultValue:=False)> _
        Protected m_LegalExpensePreExistingAmount As Decimal
        <DataMember(Name:="LegalExpenseActualAmount", EmitDefaultValue:=False)> _
        Protected m_LegalExpenseActualAmount As Decimal

#End Region

#Region "Properties"

        Public Property LegalExpensePreExistingAmount() As Decimal
            Get
                Return m_LegalExpensePreExistingAmount
            End Get
            Set(value As Decimal)
                ' Both setters go through the inherited SetFieldValue with the property name and
                ' True. The fields themselves stay Protected for subclasses.
                Me.SetFieldValue(m_LegalExpensePreExistingAmount, value, "LegalExpensePreExistingAmount", True)
            End Set
        End Property
        Public Property LegalExpenseActualAmount() As Decimal
            Get
                Return m_LegalExpenseActualAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_LegalExpenseActualAmount, value, "LegalExpenseActualAmount", True)
            End Set
        End Property

#End Region
    End Class

    <MessageContract(WrapperName:="LoadLitigationExpenses.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadLitigationExpenses.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
