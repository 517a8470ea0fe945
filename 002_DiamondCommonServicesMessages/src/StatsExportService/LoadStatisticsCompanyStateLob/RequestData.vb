' Request payload adding no members of its own to RequestDataBase.
Imports System.Runtime.Serialization

Namespace StatsExportService.LoadStatisticsCompanyStateLob
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

	End Class
End Namespace
