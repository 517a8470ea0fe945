' Defines the request data for saving all initial transactions: a SaveAttempt value, the
' FeatureData to save and a ValidateOnly flag.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.SaveInitialTransactionsAll

#Region " Request Data "
	<DataContract()> _
  Public Class RequestData
      Inherits RequestDataBase

#Region " Member Variables "
      <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
      Private m_SaveAttempt As SaveAttempt

      ''' <summary>
      ''' FeatureData has no lazy creation. If left Nothing it is omitted from the message and
      ''' arrives as Nothing.
      ''' </summary>
      <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> _
      Private m_FeatureData As FeatureData

      ''' <summary>
      ''' ValidateOnly is omitted when False, so a request that never sets it and one that sets it
      ''' to False arrive alike; only True is actually sent.
      ''' </summary>
      <DataMember(Name:="ValidateOnly", EmitDefaultValue:=False)> _
      Private m_ValidateOnly As Boolean
#End Region

#Region " Properties "

      Public Property SaveAttempt() As SaveAttempt
         Get
            Return m_SaveAttempt
         End Get
         Set(ByVal Value As SaveAttempt)
            m_SaveAttempt = Value
         End Set
      End Property

      Public Property FeatureData() As FeatureData
         Get
            Return m_FeatureData
         End Get
         Set(ByVal Value As FeatureData)
            m_FeatureData = Value
         End Set
      End Property

      Public Property ValidateOnly() As Boolean
         Get
            Return m_ValidateOnly
         End Get
         Set(ByVal Value As Boolean)
            m_ValidateOnly = Value
         End Set
      End Property

#End Region
	End Class
#End Region
End Namespace
