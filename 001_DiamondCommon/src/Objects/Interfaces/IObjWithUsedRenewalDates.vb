' Exposes one Boolean flag, UsedRenewalDates, for objects that record it.
Namespace Objects.Interfaces
	Public Interface IObjWithUsedRenewalDates
        Property UsedRenewalDates() As Boolean
    End Interface
End Namespace
