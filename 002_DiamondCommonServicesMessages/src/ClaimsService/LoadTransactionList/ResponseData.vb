' Returns the loaded transactions, as TransactionListItem objects, and the claim's financials.
' Both getters create an empty object on first read, so callers never receive Nothing from them.
' An object that was never read leaves its field Nothing, and that member stays off the message.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadTransactionList

  <Global.System.Runtime.Serialization.DataContractAttribute()> _
  <Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(TransactionListItem))> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Properties "
    ''' <summary>
    ''' The wire name TransactionList differs from the property name TransactionCollection. Clients
    ''' bound to the contract see only TransactionList.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="TransactionList", EmitDefaultValue:=False)> _
    Private m_TransactionCollection As InsCollection(Of TransactionListItem)
    Public Property TransactionCollection() As InsCollection(Of TransactionListItem)
      Get
        ' Assigning Nothing is allowed; the next read replaces it with a new empty collection.
        If Me.m_TransactionCollection Is Nothing Then Me.m_TransactionCollection = New InsCollection(Of TransactionListItem)
        Return Me.m_TransactionCollection
      End Get
      Set(ByVal value As InsCollection(Of TransactionListItem))
        Me.m_TransactionCollection = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Financials", EmitDefaultValue:=False)> _
    Protected m_Financials As Financials
    Public Property Financials() As Financials
      Get
        If Me.m_Financials Is Nothing Then
          Me.m_Financials = New Financials
        End If
        Return Me.m_Financials
      End Get
      Set(ByVal value As Financials)
        Me.SetFieldValue(Of Financials)(Me.m_Financials, value, "Financials", False)
      End Set
    End Property

#End Region

#Region " Methods "
    ''' <summary>
    ''' The three serialization hooks have empty bodies, so fields are written and read exactly as
    ''' they stand.
    ''' </summary>
    <Global.System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)

    End Sub
    <Global.System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)

    End Sub
    <Global.System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)

    End Sub
#End Region

  End Class
End Namespace
