Imports System.Runtime.Serialization

Namespace Objects.Billing

    ''' <summary>
    ''' The payment part of a cash entry's detail, beside PolicyInfo, AgencyInfo and
    ''' BillingSourceInfo in AccountingService.LoadCashEntryDetailInfo.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PaymentInfo
        Inherits InsObject

    End Class

End Namespace
