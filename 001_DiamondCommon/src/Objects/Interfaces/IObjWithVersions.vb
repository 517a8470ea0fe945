Namespace Objects.Interfaces
	''' <summary>
	''' Interface used to identify objects by the version(s) that they apply to.
	''' </summary>
	Public Interface IObjWithVersions

		''' <summary>
		''' These are four separate version ids, so rating, forms and underwriting versions can
		''' differ.
		''' </summary>
		Property VersionId() As Integer
		Property RatingVersionId() As Integer
		Property AddFormsVersionId() As Integer
		Property UnderwritingVersionId() As Integer
	End Interface

End Namespace
