' Validation extension methods for EARS accounts, their configuration and their export process
' configurations. Each check adds a message to the shared DiamondValidation and clears a result
' flag instead of returning early, so one call reports every problem found. Account validation
' checks its own fields, then its Configuration, then the ProcessConfigurations collection. The
' collection check validates only the items whose status is Active. The directory checks touch the
' file system only when the action is not Save.
Imports System.IO
Imports System.Text
Imports Diamond.Common.Enums.ThirdParty.EARS
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.ThirdParty.EARS

	Public Module Extensions

		''' <summary>
		''' All four checks run even after a failure, and the account is passed to the collection
		''' check so its messages name the account number.
		''' </summary>
		<System.Runtime.CompilerServices.Extension()>
		Public Function Validate(item As Account, action As Enums.PolicyAction, diamondValidation As DiamondValidation) As Boolean

			Dim result = True

			If item.AccountNumber.SafeLength = 0 Then
				diamondValidation.AddError("EARS Account - The account number has not been provided")
				result = False
			End If

			If item.SenderName.SafeLength = 0 Then
				diamondValidation.AddError("EARS Account - The sender name has not been provided")
				result = False
			End If

			If Not item.Configuration.Validate(action, diamondValidation) Then
				result = False
			End If

			If Not item.ProcessConfigurations.Validate(item, action, diamondValidation) Then
				result = False
			End If

			Return result

		End Function

		<System.Runtime.CompilerServices.Extension()>
		Public Function Validate(item As AccountConfiguration, action As Enums.PolicyAction, diamondValidation As DiamondValidation) As Boolean

			' A Nothing configuration produces one error and skips every later check.
			If item Is Nothing Then
				diamondValidation.AddError("EARS Account Configuration is missing")
				Return False
			End If

			Dim result = True

			' The account id is only required once the configuration is no longer new.
			If Not item.IsNew AndAlso item.EARSAccountId <= 0 Then
				diamondValidation.AddError("EARS Account Configuration - The EARS account has not been provided")
				result = False
			End If

			If Not ValidateDirectory(item.ExportDirectory, "EARS Account Configuration", "export directory", action, diamondValidation) Then
				result = False
			End If

			If Not ValidateDirectory(item.ImportDirectory, "EARS Account Configuration", "import directory", action, diamondValidation) Then
				result = False
			End If

			If Not ValidateFileName(item.ImportFileName, "EARS Account Configuration", "import", action, diamondValidation) Then
				result = False
			End If

			If Not ValidateFileName(item.RejectedFileName, "EARS Account Configuration", "rejected driver", action, diamondValidation) Then
				result = False
			End If

			' A value of 0 or less is reported as missing. A positive value is then checked
			' against ImportFormatType, so an undefined number gets the "is not valid" message
			' instead.
			If item.ImportFormatTypeId <= 0 Then
				diamondValidation.AddError("EARS Account Configuration - The import format type has not been provided")
				result = False
			Else
				If Not [Enum].IsDefined(GetType(ImportFormatType), item.ImportFormatTypeId) Then
					diamondValidation.AddError(String.Format("EARS Account Configuration - The import format type '{0}' is not valid", (CType(item.ImportFormatTypeId, ImportFormatType)).GetDescription))
					result = False
				End If
			End If

			Return result

		End Function

		<System.Runtime.CompilerServices.Extension()>
		Public Function Validate(items As InsCollection(Of AccountProcessConfiguration), action As Enums.PolicyAction, diamondValidation As DiamondValidation) As Boolean
			' This overload passes no account, so its messages lack the "for account" part.
			Return Validate(items, Nothing, action, diamondValidation)
		End Function

		<System.Runtime.CompilerServices.Extension()>
		Public Function Validate(items As InsCollection(Of AccountProcessConfiguration), account As Account, action As Enums.PolicyAction, diamondValidation As DiamondValidation) As Boolean

			' The prefix is built once and shared by the errors. With account number A1 it reads
			' "Export Process Configuration for account A1 - ".
			Dim messageBuilder As New StringBuilder("Export Process Configuration")
			If account IsNot Nothing Then messageBuilder.AppendFormat(" for account {0}", account.AccountNumber)
			messageBuilder.Append(" - ")

			' A Nothing or empty collection gets the same single error as a collection with no
			' Active item, and both paths fall through to return False.
			If items IsNot Nothing AndAlso items.Count > 0 Then
				' Entries whose DetailStatusCodeId is not Active are skipped entirely. When none has
				' that value, a single error is reported for the whole collection.
				If items.AsEnumerable.Count(Function(x) x.DetailStatusCodeId = Enums.StatusCode.Active) > 0 Then
					Dim result = True
					' Every Active item is validated with no early exit, so the result is False if
					' any one of them fails.
					For Each item In items
						If item.DetailStatusCodeId = Enums.StatusCode.Active Then
							If Not item.Validate(account, action, diamondValidation) Then
								result = False
							End If
						End If
					Next
					Return result
				Else
					diamondValidation.AddError(String.Format("{0}At least one Export Process Configuration is required.", messageBuilder.ToString))
				End If
			Else
				diamondValidation.AddError(String.Format("{0}At least one Export Process Configuration is required.", messageBuilder.ToString))
			End If

			Return False

		End Function

		<System.Runtime.CompilerServices.Extension()>
		Public Function Validate(item As AccountProcessConfiguration, action As Enums.PolicyAction, diamondValidation As DiamondValidation) As Boolean
			Return Validate(item, Nothing, action, diamondValidation)
		End Function

		<System.Runtime.CompilerServices.Extension()>
		Public Function Validate(item As AccountProcessConfiguration, account As Account, action As Enums.PolicyAction, diamondValidation As DiamondValidation) As Boolean

			Dim result = True

			' The prefix names the item's scope. With no account and Company 2, State 0, Lob 7 it
			' reads "Export Process Configuration (Company 2, State 0, Lob 7) - ".
			Dim messageBuilder As New StringBuilder("Export Process Configuration")
			If account IsNot Nothing Then messageBuilder.AppendFormat(" for account {0}", account.AccountNumber)
			messageBuilder.AppendFormat(" (Company {0}, State {1}, Lob {2}) - ", item.CompanyId, item.StateId, item.LobId)

			If Not item.IsNew AndAlso item.EARSAccountId <= 0 Then
				diamondValidation.AddError(String.Format("{0}The EARS account has not been provided", messageBuilder.ToString))
				result = False
			End If

			If item.CompanyId <= 0 Then
				diamondValidation.AddError(String.Format("{0}The company has been not provided", messageBuilder.ToString))
				result = False
			End If

			' CompanyId must be positive for this rule to apply, so a missing company gets only
			' the company error. Company 2, State 0, Lob 7 fails here, while Lob 0 passes.
			If item.CompanyId > 0 AndAlso item.StateId <= 0 AndAlso item.LobId > 0 Then
				diamondValidation.AddError(String.Format("{0}The state must be provided along with the company and line of business.", messageBuilder.ToString))
				result = False
			End If

			If item.ExploreAccountNumber.SafeLength = 0 Then
				diamondValidation.AddError(String.Format("{0}The account number has not been provided", messageBuilder.ToString))
				result = False
			End If

			Return result

		End Function

		Private Function ValidateDirectory(directory As String, messagePrefix As String, directoryType As String, action As Enums.PolicyAction, diamondValidation As DiamondValidation) As Boolean

			Dim fileManager As IFileManager = InsObjectBase.CreateFileManager()

			' A missing directory always fails, whatever the action.
			If directory.SafeLength = 0 Then

				diamondValidation.AddError(String.Format("{0} - No {1} has been provided", messagePrefix, directoryType))
				Return False

			End If

			' The value is trimmed and given a trailing separator, so "C:\Export " becomes
			' "C:\Export\" before any drive or existence check.
			directory = directory.Trim()

			If Not directory.EndsWith(Path.DirectorySeparatorChar) Then
				directory += Path.DirectorySeparatorChar
			End If

			' On Save only the presence check above applies, and the file system is not consulted.
			If action <> Enums.PolicyAction.Save Then

				Dim driveLetter As String
				' Paths starting with \\ skip the drive lookup through the "Override" marker.
				' Otherwise the first three characters are taken, so "d:\Data\" yields "d:\",
				' which is compared with each drive name both as given and upper-cased.
				If directory.StartsWith("\\") Then
					driveLetter = "Override"
				Else
					driveLetter = directory.Substring(0, Math.Min(3, directory.Length))
				End If

				Dim found As Boolean

				If driveLetter <> "Override" Then

					Dim drives = IO.DriveInfo.GetDrives()
					found = False

					For Each drive In drives
						If drive.Name = driveLetter OrElse drive.Name = driveLetter.ToUpperInvariant() Then
							found = True
							Exit For
						End If
					Next

					If Not found Then

						diamondValidation.AddError(String.Format("{0} - Invalid drive letter '{1}' specified in the {2} directory value '{3}'", messagePrefix, driveLetter, directoryType, directory))
						Return False

					End If

					' The directory itself is checked only after its drive has been found.
					found = fileManager.DirectoryExists(directory)

				Else

					found = fileManager.DirectoryExists(directory)

				End If

				' A directory that is missing is created. A False return and an exception both
				' produce the same error and a False result.
				If Not found Then

					Try

						If Not fileManager.CreateDirectory(directory) Then
							diamondValidation.AddError(String.Format("{0} - Unable to create the {1} directory '{2}'", messagePrefix, directoryType, directory))
							Return False
						End If

					Catch ex As Exception

						diamondValidation.AddError(String.Format("{0} - Unable to create the {1} directory '{2}'", messagePrefix, directoryType, directory))
						Return False

					End Try

				End If

			End If

			Return True

		End Function

		''' <summary>
		''' This fails only when the name has a SafeLength of 0, and it returns True for any other
		''' name.
		''' </summary>
		Private Function ValidateFileName(name As String, messagePrefix As String, fileType As String, action As Enums.PolicyAction, diamondValidation As DiamondValidation) As Boolean

			If name.SafeLength = 0 Then

				diamondValidation.AddError(String.Format("{0} - No {1} file name has been provided", messagePrefix, fileType))
				Return False

			End If

			name = name.Trim()

			If action <> Enums.PolicyAction.Save Then
				If Not name.Contains(";") Then name += ";"
			End If

			Return True

		End Function

	End Module

End Namespace
