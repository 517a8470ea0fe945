' Holds one result record of an activity-record request, pairing a claims Feature with a
' DiamondValidation. Both are plain fields exposed through pass-through properties, and
' ResponseData collects these records in its DataItems collection.
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.AddActivityRecord

 <Serializable(), DataContract(Name:="DataItem", [Namespace]:=InsConstants.Ralrolor)> _
 Public Class DataItem
  Inherits InsObject

#Region " Private Members "

  ''' <summary>
  ''' Both members use EmitDefaultValue False, so a Nothing value is left out of the serialized
  ''' message and reads back as Nothing.
  ''' </summary>
  <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> _
  Private m_FeatureData As Global.Diamond.Common.Objects.Claims.Feature.Feature

  <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
  Private m_DiamondValidation As DiamondValidation

#End Region

#Region " Public Properties "

  Public Property FeatureData() As Global.Diamond.Common.Objects.Claims.Feature.Feature
    Get
      Return Me.m_FeatureData
    End Get
    Set(ByVal value As Global.Diamond.Common.Objects.Claims.Feature.Feature)
      Me.m_FeatureData = value
    End Set
  End Property

  Public Property DiamondValidation() As DiamondValidation
    Get
      Return Me.m_DiamondValidation
    End Get
    Set(ByVal value As DiamondValidation)
      Me.m_DiamondValidation = value
    End Set
  End Property

#End Region

 End Class

End Namespace
