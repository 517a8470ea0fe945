Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' The answer the order handler wraps in ResponseEx. It carries back the transaction details
    ''' of the order it answers (rule plan, quote backs and the order, receipt and completion
    ''' times), so the caller can match the answer to its order.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class ClientResponse

        Private transactionDetailsField As TransactionDetails

        Public Property TransactionDetails() As TransactionDetails
            Get
                Return Me.transactionDetailsField
            End Get
            Set(value As TransactionDetails)
                Me.transactionDetailsField = value
            End Set
        End Property
    End Class

End Namespace
