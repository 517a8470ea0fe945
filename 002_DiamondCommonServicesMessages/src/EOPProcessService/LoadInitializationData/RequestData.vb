' Defines the request data for loading end-of-period initialization data for one period type. The
' enum value backed by 0 is the default, so it is not written and reads back unchanged.
Option Explicit On
Imports System.Runtime.Serialization

Namespace EOPProcessService.LoadInitializationData

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
		Private m_PeriodTypeId As Enums.EndOfPeriod.PeriodType

		Public Property PeriodTypeId() As Enums.EndOfPeriod.PeriodType
			Get
				Return m_PeriodTypeId
			End Get
			Set(ByVal value As Enums.EndOfPeriod.PeriodType)
				m_PeriodTypeId = value
			End Set
		End Property

	End Class

End Namespace
