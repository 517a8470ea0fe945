' Request body for saving secondary transactions. It carries the FeatureData to save, a
' SaveAttempt value and a ValidateOnly flag, all as plain pass-through properties with no
' serialization callbacks.
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.SaveSecondaryTransactionsAll

 <DataContract(Name:="RequestData", [Namespace]:=InsConstants.Ralrolor)> _
 Public Class RequestData
  Inherits RequestDataBase

#Region "Private Members"

  <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
  Private m_SaveAttempt As SaveAttempt

  ''' <summary>
  ''' FeatureData has a plain getter, so it is Nothing until assigned, and a Nothing value is left
  ''' out of the message.
  ''' </summary>
  <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> _
  Private m_FeatureData As FeatureData

  ''' <summary>
  ''' False is the default and is omitted from the message, so a request that never sets
  ''' ValidateOnly reads as False on the receiving side.
  ''' </summary>
  <DataMember(Name:="ValidateOnly", EmitDefaultValue:=False)> _
  Private m_ValidateOnly As Boolean

#End Region

#Region "Public Properties"

  ''' <summary>
  ''' ClaimsSvc: Save Attempt skip disbursement fields validation in case user has no payment rights
  ''' </summary>
  Public Property SaveAttempt() As SaveAttempt
    Get
      Return m_SaveAttempt
    End Get
    Set(value As SaveAttempt)
      m_SaveAttempt = value
    End Set
  End Property

  Public Property FeatureData() As FeatureData
    Get
      Return Me.m_FeatureData
    End Get
    Set(ByVal value As FeatureData)
      Me.m_FeatureData = value
    End Set
  End Property

  Public Property ValidateOnly() As Boolean
    Get
      Return Me.m_ValidateOnly
    End Get
    Set(ByVal value As Boolean)
      Me.m_ValidateOnly = value
    End Set
  End Property

#End Region

 End Class

End Namespace
