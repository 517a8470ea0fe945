' Checks SR2226 account setup objects and records each problem as an error on the shared
' DiamondValidation instead of stopping at the first one. The account configuration check passes
' its export and import directories and its file names to two private helpers. Process
' configurations are checked one at a time, or as a collection in which only active entries are
' examined. The PolicyAction sets how deep the checks go: Save only tests that values are present,
' while any other action also inspects the disk through a file manager. Each public overload
' returns True only when none of its checks failed.
#Region " Imports "

Imports System.Text
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.ThirdParty.EARS
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Process.SR2226
Imports Diamond.Common.Services.Processing.Policy.Shared
Imports Diamond.Common.Services.Processing.Policy.Shared.EntityNotes
Imports Diamond.Common.Services.Processing.Policy.Shared.RegularExpression

#End Region 'Imports

Namespace Objects.Policy.SR2226

    ''' <summary>
    ''' All public members are overloads of Validate that differ by the object being checked; each
    ''' takes the action and a DiamondValidation that collects messages.
    ''' </summary>
    Public Module Extensions
        Public Function Validate(ByVal item As Account, ByVal action As PolicyAction, ByVal diamondValidation As DiamondValidation) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' A missing configuration is reported and ends the check at once; otherwise every later
        ''' check still runs after one fails, so the caller gets all messages together.
        ''' </summary>
        Public Function Validate(ByVal item As AccountConfiguration, ByVal action As PolicyAction, ByVal diamondValidation As DiamondValidation) As Boolean
            If item Is Nothing Then
                diamondValidation.AddError("SR2226 Account Configuration is missing")
                Return False
            End If

            Dim valid = True

            'sr 2226 account number
            If Not item.IsNew Then
                ' New configurations skip this check; for saved ones an id of zero or less counts
                ' as missing.
                If item.SR2226AccountId <= 0 Then
                    diamondValidation.AddError("SR2226 Account Configuration - The SR2226 account has not been provided")
                    valid = False
                End If
            End If

            ' Both directories go through the same helper with different wording, so a blank
            ' export directory reads "SR2226 Account Configuration - No export directory has been
            ' provided".
            If Not ValidateDirectory(item.ExportDirectory, "SR2226 Account Configuration", "export directory", action, diamondValidation) Then
                valid = False
            End If

            If Not ValidateDirectory(item.ImportDirectory, "SR2226 Account Configuration", "import directory", action, diamondValidation) Then
                valid = False
            End If

            If Not ValidateFileName(item.ImportFileName, "SR2226 Account Configuration", "import", action, diamondValidation) Then
                valid = False
            End If

            If Not ValidateFileName(item.RejectedFileName, "SR2226 Account Configuration", "rejected driver", action, diamondValidation) Then
                valid = False
            End If

            ' Zero or a negative value means nothing was chosen; a positive value is then checked
            ' against the ImportFormatType enum, so an unknown number gets its own message.
            If item.ImportFormatTypeId <= 0 Then
                diamondValidation.AddError("SR2226 Account Configuration - The import format type has not been provided")
                valid = False
            ElseIf Not [Enum].IsDefined(GetType(Enums.Policy.SR2226.ImportFormatType), item.ImportFormatTypeId) Then
                diamondValidation.AddError(String.Format("SR2226 Account Configuration - The import format type '{0}' is not valid", CType(item.ImportFormatTypeId, Enums.Policy.SR2226.ImportFormatType).GetDescription()))
                valid = False
            End If

            Return valid
        End Function

        ''' <summary>
        ''' Passes Nothing as the account, so the per-item checks run without one.
        ''' </summary>
        Public Function Validate(ByVal items As InsCollection(Of AccountProcessConfiguration), ByVal action As PolicyAction, ByVal diamondValidation As DiamondValidation) As Boolean
            Return Validate(items, Nothing, action, diamondValidation)
        End Function

        Public Function Validate(ByVal items As InsCollection(Of AccountProcessConfiguration), ByVal account As Account, ByVal action As PolicyAction, ByVal diamondValidation As DiamondValidation) As Boolean
            Dim messagePrefix As New StringBuilder("Export Process Configuration")
            messagePrefix.Append(" - ")

            ' A Nothing or empty collection falls through to the final return and yields False
            ' with no message added.
            If items IsNot Nothing AndAlso items.Count > 0 Then
                'only validate the active output process configurations
                If items.AsEnumerable().Count(Function(x) x.DetailStatusCodeId = Enums.StatusCode.Active) > 0 Then
                    Dim valid As Boolean = True
                    For Each item In items
                        If item.DetailStatusCodeId <> Enums.StatusCode.Active Then
                            Continue For
                        End If

                        ' Every active item is validated even after an earlier failure, so all of
                        ' their errors are gathered.
                        If Not Validate(item, account, action, diamondValidation) Then
                            valid = False
                        End If
                    Next
                    Return valid
                Else
                    diamondValidation.AddError($"{messagePrefix.ToString()}At least one Export Process Configuration is required.")
                End If
            End If

            Return False
        End Function

        Public Function Validate(ByVal item As AccountProcessConfiguration, ByVal action As PolicyAction, ByVal diamondValidation As DiamondValidation) As Boolean
            Return Validate(item, Nothing, action, diamondValidation)
        End Function

        Public Function Validate(ByVal item As AccountProcessConfiguration, ByVal account As Account, ByVal action As PolicyAction, ByVal diamondValidation As DiamondValidation) As Boolean
            Dim valid = True
            Dim messagePrefix = New StringBuilder("Export Process Configuration")
            ' Builds a prefix that names the item. For example, Company 3, State 14, Lob 1 gives
            ' "Export Process Configuration (Company 3, State 14, Lob 1) - ", which is put before
            ' every message this method adds.
            messagePrefix.AppendFormat(" (Company {0}, State {1}, Lob {2}) - ", item.CompanyId, item.StateId, item.LobId)

            If Not item.IsNew Then
                If item.SR2226AccountId <= 0 Then
                    diamondValidation.AddError($"{messagePrefix.ToString()}The SR2226 account has not been provided")
                    valid = False
                End If
            End If

            If item.CompanyId <= 0 Then
                diamondValidation.AddError($"{messagePrefix.ToString()}The company has been not provided")
                valid = False
            End If

            ' A state is required only when a line of business is set: Company 3, State 0, Lob 2
            ' fails, while Company 3, State 0, Lob 0 passes.
            If item.CompanyId > 0 Then
                If item.StateId <= 0 AndAlso item.LobId > 0 Then
                    diamondValidation.AddError($"{messagePrefix.ToString()}The state must be provided along with the company and line of business.")
                    valid = False
                End If
            End If

            ' The account number counts as missing whenever SafeLength reports zero.
            If item.ExploreAccountNumber.SafeLength() = 0 Then
                diamondValidation.AddError($"{messagePrefix.ToString()}The account number has not been provided")
                valid = False
            End If

            Return valid
        End Function

        Private Function ValidateDirectory(ByVal directory As String, ByVal messagePrefix As String, ByVal directoryType As String, ByVal action As PolicyAction, ByVal diamondValidation As DiamondValidation) As Boolean
            Dim fileMananger As IFileManager = InsObjectBase.CreateFileManager()

            ' An empty value returns at once, so no trimming or disk checks run on it.
            If directory.SafeLength() = 0 Then
                diamondValidation.AddError(String.Format("{0} - No {1} has been provided", messagePrefix, directoryType))
                Return False
            End If

            ' Trims the value and adds a trailing separator, so the later checks work on one form;
            ' on Windows, " C:\exports" becomes "C:\exports\".
            directory = directory.Trim()
            If (Not directory.EndsWith(IO.Path.DirectorySeparatorChar)) Then
                directory += IO.Path.DirectorySeparatorChar
            End If

            ' Save only checks that a value was given; any other action checks the disk and may
            ' create the directory.
            If Not action = PolicyAction.Save Then
                ' A path starting with two backslashes is treated as a network share and tagged
                ' "Override", which skips the drive check. Otherwise the first three characters
                ' are taken, so "C:\exports\" gives "C:\"; a shorter value is taken whole.
                Dim driveLetter As String = If(directory.StartsWith("\\"), "Override", directory.Substring(0, Math.Min(3, directory.Length)))

                If Not driveLetter = "Override" AndAlso Not fileMananger.DriveExists(driveLetter) Then
                    diamondValidation.AddError(String.Format("{0} - Invalid drive letter '{1}' specified in the {2} directory value '{3}'", messagePrefix, driveLetter, directoryType, directory))
                    Return False
                End If

                ' A missing directory is created rather than reported. An exception during
                ' creation becomes a validation error, while a False result returns without adding
                ' one.
                If Not fileMananger.DirectoryExists(directory) Then
                    'If unable to create the directory, warn the user
                    Try
                        If Not fileMananger.CreateDirectory(directory) Then
                            'existing state, error already written to log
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
        ''' Only an empty or missing name fails; any name that is present is accepted, whatever the
        ''' action.
        ''' </summary>
        Private Function ValidateFileName(ByVal name As String, ByVal messagePrefix As String, ByVal fileType As String, ByVal action As PolicyAction, ByVal diamondValidation As DiamondValidation) As Boolean
            If name.SafeLength() = 0 Then
                diamondValidation.AddError(String.Format("{0} - No {1} file name has been provided", messagePrefix, fileType))
                Return False
            End If

            name = name.Trim()
            If Not action = PolicyAction.Save Then
                If Not name.Contains(";") Then
                    name += ";"
                End If
            End If

            Return True
        End Function
    End Module
End Namespace
