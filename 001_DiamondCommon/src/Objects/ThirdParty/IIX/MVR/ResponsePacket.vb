' Holds the motor vehicle report entities returned for a request and copies each one onto the
' matching driver. Create wraps an existing entity collection in a new packet. UpdateItems then
' walks the entities and looks up a driver by unit number. It hands each pair to UpdateItem, which
' overwrites that driver's accident violations, report flag, report date and license status.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums.ThirdParty.IIX

Namespace Objects.ThirdParty.IIX.MVR

	<DataContract(Name:="IIX_MVR_ResponsePacket", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ResponsePacket
		Inherits InsObject

#Region "Fields"

		<DataMember(Name:="Entities", EmitDefaultValue:=True)>
		Private m_Entities As InsCollection(Of Entity)

#End Region

#Region "Properties Access"

		''' <summary>
		''' Created on first read, so Create and UpdateItems can use it without a null check.
		''' </summary>
		Public Property Entities As InsCollection(Of Entity)
			Get
				If m_Entities Is Nothing Then m_Entities = New InsCollection(Of Entity)
				Return m_Entities
			End Get
			Set(ByVal value As InsCollection(Of Entity))
				SetFieldValue(Of InsCollection(Of Entity))(m_Entities, value, "Entities", False)
			End Set
		End Property

#End Region

#Region "Methods"

		Public Shared Function Create(entities As InsCollection(Of Entity)) As ResponsePacket
			Dim response As New ResponsePacket()
			response.Entities.Add(entities, False)

			Return response
		End Function

		Public Sub UpdateItem(ByRef driver As Driver, item As Entity)
			If driver IsNot Nothing AndAlso item IsNot Nothing Then
				driver.AccidentViolations.Fill(item.AccidentViolations, False)
				' True only for the Clear and NotClear statuses; any other status sets Mvr to
				' False.
				driver.Mvr = (item.Status = MotorVehicleReportStatus.Clear OrElse item.Status = MotorVehicleReportStatus.NotClear)
				driver.MvrDate = New InsDateTime(item.ReportDate)
				driver.LicenseStatusId = item.LicenseStatusId
			End If
		End Sub

		Public Sub UpdateItems(ByRef drivers As InsCollection(Of Driver))
			If Me.Entities.SafeCount() > 0 AndAlso drivers.SafeCount() > 0 Then
				For Each item As Entity In Me.Entities
					Dim unitNumber As Integer = item.UnitNumber
					' Only the first driver with a matching UnitNum is updated, and an entity with
					' no match yields Nothing, which UpdateItem skips. Two entities with the same
					' unit number both write to one driver, so the later one wins.
					Dim driver = drivers.FirstOrDefault(Function(x) x.UnitNum = unitNumber)
					UpdateItem(driver, item)
				Next
			End If
		End Sub

#End Region

		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

	End Class

End Namespace
