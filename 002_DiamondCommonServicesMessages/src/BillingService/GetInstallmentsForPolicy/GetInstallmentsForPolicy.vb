' Defines messages that ask for one policy's installments by PolicyID and return them as a
' collection of InstallmentDate items.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetInstallmentsForPolicy

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PolicyID", EmitDefaultValue:=False)>
    Private m_PolicyID As Integer


    Public Property PolicyID As Integer
      Get
        Return (Me.m_PolicyID)
      End Get
      Set(value As Integer)
        Me.m_PolicyID = Value
      End Set
    End Property

  End Class
  ''' <summary>
  ''' KnownType lets the serializer accept BillingPayPlanAgencyLink objects wherever they appear in
  ''' this response's object graph.
  ''' </summary>
  <DataContract()>
<KnownType(GetType(Objects.Administration.BillingPayPlanAgencyLink))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Installments", EmitDefaultValue:=False)>
    Private m_Installments As New InsCollection(Of InstallmentDate)

    ''' <summary>
    ''' The property is read-only, so callers add to the existing collection instead of replacing
    ''' it, while deserialization still sets the field directly.
    ''' </summary>
    Public ReadOnly Property Installments As InsCollection(Of InstallmentDate)
      Get
        Return (Me.m_Installments)
      End Get
    End Property

    ''' <summary>
    ''' The serializer calls these three hooks before writing, after writing and after reading this
    ''' object. Each body is empty, so the hooks leave serialization unchanged.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub
  End Class

  <MessageContract(WrapperName:="GetInstallmentsForPolicy.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="GetInstallmentsForPolicy.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
