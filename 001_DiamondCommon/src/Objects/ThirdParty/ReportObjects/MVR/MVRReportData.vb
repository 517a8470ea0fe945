' Holds one MVR report result: a policy number plus four nested parts, which are the general
' report, the miscellaneous and state-specific info, a collection of driving records and the
' driver license. Each nested part is created the first time its property is read, and every
' setter goes through SetFieldValue. The Children property registers each part by name with a
' getter and a setter, so code holding only the base type can reach them. Three serialization
' hooks turn a blank policy number into Nothing so it is left out of the output, then put
' String.Empty back after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.MVR
	<Serializable>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<KnownType(GetType(DrivingRecords))>
	Partial Public Class MVRReportData
		Inherits InsObject

#Region "Properties"
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Private m_PolicyNumber As String = String.Empty
		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
			End Set
		End Property
		<DataMember(Name:="GeneralReport", EmitDefaultValue:=False)>
		Private m_GeneralReport As GeneralReport
		Public Property GeneralReport() As GeneralReport
			Get
				' The part is created on first read, so this getter never returns Nothing;
				' ResetIsChanged is called on the new instance before it is handed out.
				If m_GeneralReport Is Nothing Then
					m_GeneralReport = New GeneralReport
					m_GeneralReport.ResetIsChanged()
				End If
				Return m_GeneralReport
			End Get
			Set(ByVal Value As GeneralReport)
				SetFieldValue(m_GeneralReport, Value, "GeneralReport", False)
			End Set
		End Property
		<DataMember(Name:="MiscellaneousAndStateSpecificInfo", EmitDefaultValue:=False)>
		Private m_MiscellaneousAndStateSpecificInfo As MiscellaneousAndStateSpecificInfo
		Public Property MiscellaneousAndStateSpecificInfo() As MiscellaneousAndStateSpecificInfo
			Get
				If m_MiscellaneousAndStateSpecificInfo Is Nothing Then
					m_MiscellaneousAndStateSpecificInfo = New MiscellaneousAndStateSpecificInfo
					m_MiscellaneousAndStateSpecificInfo.ResetIsChanged()
				End If
				Return m_MiscellaneousAndStateSpecificInfo
			End Get
			Set(ByVal Value As MiscellaneousAndStateSpecificInfo)
				SetFieldValue(m_MiscellaneousAndStateSpecificInfo, Value, "MiscellaneousAndStateSpecificInfo", False)
			End Set
		End Property
		<System.Runtime.Serialization.DataMember(Name:="DrivingRecords", EmitDefaultValue:=False)>
		Protected m_DrivingRecords As InsCollection(Of DrivingRecords)
		Public Property DrivingRecords() As InsCollection(Of DrivingRecords)
			Get
				' Unlike the other nested parts, the empty collection made here is returned
				' without a ResetIsChanged call.
				If m_DrivingRecords Is Nothing Then
					m_DrivingRecords = New InsCollection(Of DrivingRecords)
				End If
				Return m_DrivingRecords
			End Get
			Set(ByVal Value As InsCollection(Of DrivingRecords))
				SetFieldValue(m_DrivingRecords, Value, "DrivingRecords", False)
			End Set
		End Property
		<DataMember(Name:="DriverLicense", EmitDefaultValue:=False)>
		Private m_DriverLicense As DriverLicense
		Public Property DriverLicense() As DriverLicense
			Get
				If m_DriverLicense Is Nothing Then
					m_DriverLicense = New DriverLicense
					m_DriverLicense.ResetIsChanged()
				End If
				Return m_DriverLicense
			End Get
			Set(ByVal Value As DriverLicense)
				SetFieldValue(m_DriverLicense, Value, "DriverLicense", False)
			End Set
		End Property
#End Region

#Region "Children support"
		<NonSerialized>
		Private m_Children As Children(Of MVRReportData)
		Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
			Get
				' The registry is built once and cached. The field is not a data member, so it is
				' Nothing again after deserialization and is rebuilt on the next read. Each getter
				' lambda goes through its property, so walking the children creates any part that
				' is missing.
				If m_Children Is Nothing Then
					m_Children = New Children(Of MVRReportData)(MyBase.Children)
					m_Children.Add(Of GeneralReport)("GeneralReport", Function(x) x.GeneralReport, Sub(x, y) x.GeneralReport = y)
					m_Children.Add(Of MiscellaneousAndStateSpecificInfo)("MiscellaneousAndStateSpecificInfo", Function(x) x.MiscellaneousAndStateSpecificInfo, Sub(x, y) x.MiscellaneousAndStateSpecificInfo = y)
					m_Children.Add(Of InsCollection(Of DrivingRecords))("DrivingRecords", Function(x) x.DrivingRecords, Sub(x, y) x.DrivingRecords = y)
					m_Children.Add(Of DriverLicense)("DriverLicense", Function(x) x.DriverLicense, Sub(x, y) x.DriverLicense = y)
				End If
				Return m_Children
			End Get
		End Property

#End Region

#Region "Serialization Methods"
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' With EmitDefaultValue set to False, a Nothing field is skipped. A blank or
			' whitespace-only number such as "  " is therefore not written, and it comes back as
			' String.Empty after OnSerializedMethod.
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
		End Sub
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
		End Sub
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' The data contract serializer does not run field initializers, so a policy number
			' missing from the input would otherwise stay Nothing.
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
		End Sub
#End Region

	End Class
End Namespace
