' Policy transaction data for billing integration. It holds policy identifiers, coded fields as
' integer ids, policy and transaction date ranges, and premium figures. It also holds three
' parties as IDBEntity values: the client, a second insured and the bill-to entity.
Namespace Objects.Billing.Integration
    Public Interface IDBPolicy
        Property PolicyNumber() As String
        Property LegacyPolicyNumber() As String
        Property PolicyStatusCode() As Integer
        Property CompanyId() As Integer
        Property StateId() As Integer
        Property LOBId() As Integer
        Property TransactionTypeId() As Integer
        Property TransactionReasonCategoryId() As Integer
        Property PolicyTermId() As Integer
        Property BillMethodId() As Integer
        Property PayPlanId() As Integer
        Property BillToId() As Integer
        ''' <summary>
        ''' These dates are non-nullable Date values, so an unset one reads as Date.MinValue, not as
        ''' Nothing.
        ''' </summary>
        Property ReceivedDate() As Date
        Property PolicyEffectiveDate() As Date
        Property PolicyExpirationDate() As Date
        Property TransactionEffectiveDate() As Date
        Property TransactionExpirationDate() As Date
        Property WrittenPremium() As Decimal
        Property FullTermPremium() As Decimal
        Property ChangeInWrittenPremium() As Decimal
        Property TransactionUsersId() As Integer
        Property WorkflowQueueId() As Integer
        Property Client() As IDBEntity
        Property Insured2() As IDBEntity
        Property BillToEntity() As IDBEntity
        Property AgencyId() As Integer
        Property AgencyProducerId() As Integer
    End Interface
End Namespace
