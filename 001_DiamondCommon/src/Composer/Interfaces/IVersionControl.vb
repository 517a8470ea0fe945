Namespace Composer.Interfaces

	''' <summary>
	''' The IVersionControl interface is used to standardize versioning information in Diamond.
	''' </summary>
	Public Interface IVersionControl

#Region " Properties "

		''' <summary>
		''' Gets or sets the check in number property value.
		''' </summary>
		''' <value>The check in number property value.</value>
		''' <returns>The check in number property value.</returns>
		Property CheckInNum As Integer

		''' <summary>
		''' Gets or sets the component ID property value.
		''' </summary>
		''' <value>The component ID property value.</value>
		''' <returns>The component ID property value.</returns>
		Property ComponentId As Integer

		''' <summary>
		''' Gets or sets the product type version identifier property value.
		''' </summary>
		''' <value>The product type version identifier property value.</value>
		''' <returns>The product type version identifier property value.</returns>
		Property TargetProductTypeVersionId As Integer

		''' <summary>
		''' Gets or sets the product type version description property value.
		''' </summary>
		''' <value>The product type version description property value.</value>
		''' <returns>The product type version description property value.</returns>
		Property TargetProductTypeVersionDescription As String

		''' <summary>
		''' Gets or sets the product type version code property value.
		''' </summary>
		''' <value>The product type version code property value.</value>
		''' <returns>The product type version code property value.</returns>
		Property TargetProductTypeVersionCode As String

		''' <summary>
		''' Gets or sets the customer identifier property value.
		''' </summary>
		''' <value>The customer identifier property value.</value>
		''' <returns>The customer identifier property value.</returns>
		Property CustomerId As Short

		''' <summary>
		''' Gets or sets the changed by user property value.
		''' </summary>
		''' <value>The changed by user property value.</value>
		''' <returns>The changed by user property value.</returns>
		Property ChangedByUser As String

		''' <summary>
		''' Gets or sets changed by users identifier property value.
		''' </summary>
		''' <value>The changed by users identifier property value.</value>
		''' <returns>The changed by users identifier property value.</returns>
		Property ChangedByUsersId As Integer

		''' <summary>
		''' Gets or sets the last modified date property value.
		''' </summary>
		''' <value>The last modified date property value.</value>
		''' <returns>The last modified date property value.</returns>
		Property LastModifiedDate As Date

		''' <summary>
		''' Gets or sets the checked out user property value.
		''' </summary>
		''' <value>The checked out user property value.</value>
		''' <returns>The checked out user property value.</returns>
		Property CheckedOutUser As String

		''' <summary>
		''' Gets or sets the checked out users identifier property value.
		''' </summary>
		''' <value>The checked out users identifier property value.</value>
		''' <returns>The checked out users identifier property value.</returns>
		Property CheckedOutUsersId As Integer

		''' <summary>
		''' Gets or sets the workspace identifier property value.
		''' </summary>
		''' <value>The workspace identifier property value.</value>
		''' <returns>The workspace identifier property value.</returns>
		Property WorkspaceId As Integer

		''' <summary>
		''' Gets retrieves version information as a single object.
		''' </summary>
		''' <value>The version information object.</value>
		''' <returns>The version information object.</returns>
		ReadOnly Property VersionInformation As Diamond.Common.Composer.Objects.VersionControl

#End Region

#Region " Methods "

		''' <summary>
		''' Fills from data row.
		''' </summary>
		''' <param name="row">The data row.</param>
		Sub FillFromDataRow(ByVal row As System.Data.DataRow)

#End Region

	End Interface

End Namespace
