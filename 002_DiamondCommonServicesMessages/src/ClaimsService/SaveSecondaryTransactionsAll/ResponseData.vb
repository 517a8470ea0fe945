' Response body for saving secondary transactions, returning the FeatureData through a plain
' pass-through property. A Nothing value is omitted from the message and reads back as Nothing.
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.SaveSecondaryTransactionsAll

 <DataContract(Name:="ResponseData", [Namespace]:=InsConstants.Ralrolor)> _
 Public Class ResponseData
  Inherits ResponseDataBase

#Region "Private Members"

  <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> _
  Private m_FeatureData As FeatureData

#End Region

#Region "Public Properties"

  Public Property FeatureData() As FeatureData
    Get
      Return Me.m_FeatureData
    End Get
    Set(ByVal value As FeatureData)
      Me.m_FeatureData = value
    End Set
  End Property

#End Region

 End Class

End Namespace
