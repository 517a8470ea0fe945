' Defines the LoadFinancialSummary message pair: the request names a claim by ClaimControlId, and
' the response carries two collections, financial summaries and transaction activities. The
' response exposes both only through read-only properties that create the collection on first
' access, so a service fills them by adding items to the returned instance.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadFinancialSummary

#Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' 0 is not written, so a receiver reads 0 both for a zero id and for an absent one.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property
    End Class

#End Region

#Region "Response Data"

    <DataContract()>
    <KnownType(GetType(FinancialSummary))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Serialized through the field rather than the read-only property, so the collection
        ''' travels even though it has no setter; a collection that was never touched stays Nothing
        ''' and is omitted.
        ''' </summary>
        <DataMember(Name:="FinancialSummaries", EmitDefaultValue:=False)>
        Private m_FinancialSummaries As InsCollection(Of FinancialSummary)

        <DataMember(Name:="TransactionActivities", EmitDefaultValue:=False)>
        Private m_TransactionActivities As InsCollection(Of TransactionActivity)

        Public ReadOnly Property FinancialSummaries As InsCollection(Of FinancialSummary)
            Get
                ' Creates the collection on demand, so callers always get a usable instance; on
                ' the receiving side this also covers a member missing from the message.
                If (Me.m_FinancialSummaries Is Nothing) Then
                    Me.m_FinancialSummaries = New InsCollection(Of FinancialSummary)()
                End If
                Return Me.m_FinancialSummaries
            End Get
        End Property

        Public ReadOnly Property TransactionActivities As InsCollection(Of TransactionActivity)
            Get
                If (Me.m_TransactionActivities Is Nothing) Then
                    Me.m_TransactionActivities = New InsCollection(Of TransactionActivity)()
                End If
                Return Me.m_TransactionActivities
            End Get
        End Property

    End Class

#End Region

#Region "Request and Response"

    <MessageContract(WrapperName:="LoadFinancialSummary.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="LoadFinancialSummary.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region

End Namespace
