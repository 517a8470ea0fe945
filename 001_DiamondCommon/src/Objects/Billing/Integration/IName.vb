' A billing name for people (first, middle and last names, birth date and license data) or
' businesses (two commercial name lines). Type, sex, marital status and tax type are integer ids,
' and both dates are non-nullable.
Namespace Objects.Billing.Integration
    Public Interface IName
        Property BirthDate() As Date
        Property CommercialName1() As String
        Property CommercialName2() As String
        Property DLDate() As Date
        Property DLN() As String
        Property DLStateId() As Integer
        Property FirstName() As String
        Property LastName() As String
        Property MaritalStatusId() As Integer
        Property Middlename() As String
        Property PrefixName() As String
        Property NameTypeId() As Integer
        Property SexId() As Integer
        Property SuffixName() As String
        Property TaxNumber() As String
        Property TaxTypeId() As Integer
    End Interface
End Namespace
