' Gathers a client's related listings into one data-contract object, each held as an InsCollection
' property: policies, invoices, installments, payments, claims, claim transactions, contacts and
' history. The KnownType attributes name the eight element types to the data-contract serializer.
' On first read, the Children property builds a registry that pairs each list's name with lambdas
' that get and set that list, layered on the base class's Children. Later reads reuse the same
' registry instance.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    ''' <summary>
    ''' Client Info Data Object
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(ClientPolicyView)), KnownType(GetType(ClientInvoiceView)), KnownType(GetType(ClientInstallmentView)), KnownType(GetType(ClientPaymentView)), KnownType(GetType(ClientClaimView)), KnownType(GetType(ClientClaimTransactionView)), KnownType(GetType(ClientContactView)), KnownType(GetType(ClientHistory))>
    Public Class ClientDetail
        Inherits InsObject
        ''' <summary>
        ''' Cache for the Children registry. NonSerialized keeps it out of the object's serialized
        ''' form, so after deserialization it is Nothing and is rebuilt on the next read of
        ''' Children.
        ''' </summary>
        <NonSerialized> Private m_Children As Children(Of ClientDetail)

        ''' <summary>
        ''' Sets nothing, so every list property starts as Nothing until something assigns it.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Property ClientPolicyList As InsCollection(Of ClientPolicyView)

        Public Property ClientInvoiceList As InsCollection(Of ClientInvoiceView)

        Public Property ClientInstallmentList As InsCollection(Of ClientInstallmentView)

        Public Property ClientPaymentList As InsCollection(Of ClientPaymentView)

        Public Property ClientClaimList As InsCollection(Of ClientClaimView)

        Public Property ClientClaimTransactionList As InsCollection(Of ClientClaimTransactionView)

        Public Property ClientContactList As InsCollection(Of ClientContactView)

        Public Property ClientHistoryList As InsCollection(Of ClientHistory)

        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' Built from MyBase.Children, so the base class's registry is handed in before
                    ' the eight lists below are added. Each string equals its property name, and
                    ' the lambdas read and assign through that property on whichever ClientDetail
                    ' they are given.
                    m_Children = New Children(Of ClientDetail)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of ClientPolicyView))("ClientPolicyList", Function(x) x.ClientPolicyList, Sub(x, y) x.ClientPolicyList = y) 'Policy List
                    m_Children.Add(Of InsCollection(Of ClientInvoiceView))("ClientInvoiceList", Function(x) x.ClientInvoiceList, Sub(x, y) x.ClientInvoiceList = y)
                    m_Children.Add(Of InsCollection(Of ClientInstallmentView))("ClientInstallmentList", Function(x) x.ClientInstallmentList, Sub(x, y) x.ClientInstallmentList = y)
                    m_Children.Add(Of InsCollection(Of ClientPaymentView))("ClientPaymentList", Function(x) x.ClientPaymentList, Sub(x, y) x.ClientPaymentList = y)
                    m_Children.Add(Of InsCollection(Of ClientClaimView))("ClientClaimList", Function(x) x.ClientClaimList, Sub(x, y) x.ClientClaimList = y)
                    m_Children.Add(Of InsCollection(Of ClientClaimTransactionView))("ClientClaimTransactionList", Function(x) x.ClientClaimTransactionList, Sub(x, y) x.ClientClaimTransactionList = y)
                    m_Children.Add(Of InsCollection(Of ClientContactView))("ClientContactList", Function(x) x.ClientContactList, Sub(x, y) x.ClientContactList = y)
                    m_Children.Add(Of InsCollection(Of ClientHistory))("ClientHistoryList", Function(x) x.ClientHistoryList, Sub(x, y) x.ClientHistoryList = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' All three serialization hooks are empty. Unlike the view classes, there is no
        ''' blank-to-Nothing pass here, and list properties that arrive as Nothing are left as
        ''' Nothing.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class
End Namespace
