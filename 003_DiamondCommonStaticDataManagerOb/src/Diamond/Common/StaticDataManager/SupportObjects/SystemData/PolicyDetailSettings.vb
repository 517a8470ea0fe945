' Holds the policy detail settings that are loaded from a DataSet, and looks up one setting's
' value for a company state LOB, a setting id and a date. LoadData fills the lazily created
' collection. PolicyDetailSetting filters that collection by the renewal or new-business date
' window and returns the value only when exactly one row matches. PolicyDetailSettingDecimal
' converts that string to a Decimal.
Option Strict On
Option Explicit On

Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.Serialization

Namespace Global.Diamond.Common.StaticDataManager.SupportObjects.SystemData

#Region " PolicyDetailSettings Collection "

	<Serializable()> _
	<KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.PolicyDetailSetting))> _
	<DataContract([Namespace] := "http://www.vendor.example/common/objects/1.0")> _
	Public Class PolicyDetailSettings
		Inherits DataObjectBase

#Region " PolicyDetailSettings Property "

		''' <summary>
		''' This is the serialized backing field. It stays Nothing until the property getter first
		''' reads it or data is loaded through that getter.
		''' </summary>
		<DataMember(Name:="PolicyDetailSettings")> _
		Private m_PolicyDetailSettings As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.PolicyDetailSetting)

		Public ReadOnly Property PolicyDetailSettings() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.PolicyDetailSetting)
			Get
				If m_PolicyDetailSettings Is Nothing Then
					m_PolicyDetailSettings = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.PolicyDetailSetting)
				End If
				Return m_PolicyDetailSettings
			End Get
		End Property

#End Region

#Region " Constructors "

		Public Sub New()
			MyBase.New(0)
		End Sub

		Public Sub New(ByVal userTypeId As Integer)
			MyBase.New(userTypeId)
		End Sub

		Public Sub New(ByVal sourceData As DataSet, ByVal userTypeId As Integer)
			MyBase.New(userTypeId, sourceData)
		End Sub

#End Region

#Region "Cache Keys"
		Public Overrides ReadOnly Property DataCacheKey() As String
			Get
				Return String.Empty
			End Get
		End Property
		Public Overrides ReadOnly Property HashCacheKey() As String
			Get
				Return String.Empty
			End Get
		End Property
#End Region

#Region " LoadData Method "

		Protected Overrides Sub LoadData(ByVal sourceData As DataSet)
			' The collection is passed through the getter so that the loader always receives a
			' non-null collection. Rows come from the table named "PolicyDetailSettings".
			LoadData(Of Objects.SystemData.PolicyDetailSetting)(sourceData, "PolicyDetailSettings", PolicyDetailSettings, Nothing)
		End Sub

#End Region

#Region " Helper Methods "

		'''<summary>
		'''Gets the value for the policy detail setting for the given state on the provided date.
		'''</summary>
		Public Function PolicyDetailSetting(ByVal companyStateLobId As Integer, ByVal isRenewal As Boolean, ByVal givenDate As Date, ByVal policyDetailSettingsId As Integer) As String

			Dim filteredSettings As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.PolicyDetailSetting)

			' Renewals are checked against the Ren date window and new business against the New
			' date window, and both ends of the window are inclusive. For example, with
			' RenEffectiveDate 1/1 and RenExpirationDate 12/31, a givenDate of 12/31 still matches
			' when isRenewal is True.
			If isRenewal Then
				filteredSettings = PolicyDetailSettings.Filter(Function(x As Objects.SystemData.PolicyDetailSetting) x.CompanyStateLobId = companyStateLobId _
							 AndAlso givenDate >= x.RenEffectiveDate AndAlso givenDate <= x.RenExpirationDate AndAlso x.PolicyDetailSettingsId = policyDetailSettingsId)
			Else
				filteredSettings = PolicyDetailSettings.Filter(Function(x As Objects.SystemData.PolicyDetailSetting) x.CompanyStateLobId = companyStateLobId _
							 AndAlso givenDate >= x.NewEffectiveDate AndAlso givenDate <= x.NewExpirationDate AndAlso x.PolicyDetailSettingsId = policyDetailSettingsId)
			End If

			' Both zero matches and two or more overlapping matches give back "0" rather than
			' picking one of them.
			If Not filteredSettings Is Nothing AndAlso filteredSettings.Count = 1 Then
				Return filteredSettings.Item(0).Value
			End If

			Return "0"

		End Function

		''' <returns>Decimal value from sql settings. Returns 0 if not available.</returns>
		Public Function PolicyDetailSettingDecimal(ByVal companyStateLobId As Integer, ByVal isRenewal As Boolean, ByVal givenDate As Date, ByVal policyDetailSettingsId As Integer) As Decimal
			Dim settingValue As String = PolicyDetailSetting(companyStateLobId, isRenewal, givenDate, policyDetailSettingsId)
			' Nothing for a Decimal is 0, so an empty setting value returns 0. The "0" fallback
			' converts to 0 as well. A value that is not numeric makes Convert.ToDecimal throw.
			Dim val As Decimal = Nothing

			If Not String.IsNullOrEmpty(settingValue) Then
				val = Convert.ToDecimal(settingValue)
			End If

			Return val
		End Function

#End Region

	End Class

#End Region

End Namespace
