Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.NCF

	''' <summary>
	''' One group of records of a national credit file report, as ReportData lists them.
	''' </summary>
	<Serializable>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class RecordGroup
		Inherits InsObject
	End Class
End Namespace
