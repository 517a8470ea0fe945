Imports System.Text
Imports Ralrolor.Rules
Imports Diamond.Common.Enums.SystemEmail
Imports Diamond.Common.Objects.SystemEmail
Imports Diamond.Common.Services.Messages

Namespace Objects.SystemEmail

	''' <summary>
	''' Extension methods that validate and query system email objects. Each validator runs all of
	''' its checks instead of stopping at the first failure, so one call reports every problem. The
	''' Boolean result is False when any error was found, while warnings never change it.
	''' </summary>
	Public Module Extensions

#Region "ServerListItem Extensions"

		''' <summary>
		''' Validates the ServerListItem values such as required and format (length, numeric, datetime, etc...)
		''' </summary>
        ''' <returns>Returns True(1) if valid, else False(0)</returns>
		<System.Runtime.CompilerServices.Extension>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Style", "IDE0060:Remove unused parameter", Justification:="<Pending>")>
		Public Function Validate(ByVal instance As Diamond.Common.Objects.SystemEmail.ServerListItem, ByVal diamondValidation As Diamond.Common.Objects.DiamondValidation) As Boolean

			' Both checks run on their own, so a server with neither a name nor a login name gets
			' two errors. Only the name and login name are required here; the password, port and
			' other settings are not checked.
			Dim isValid = True

			'If parameters are valid...
			If (instance IsNot Nothing) Then

				With instance

					'If name is empty, it's not valid...
					If (.Name.SafeLength = 0) Then
						isValid = False
						AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, "The Server Name is required.")
					End If

					'If user name is empty, it's not valid...
					If (.LoginName.SafeLength = 0) Then
						isValid = False
						AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, "Login name is required for authentication with the server.  Please specify the login name and password (optional).")
					End If

				End With

			Else

				'Otherwise, record not found
				isValid = False
				' A missing server item is an error, whereas the address item validator below
				' returns True for a missing item.
				AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, "The Server List Item object reference is invalid.")

			End If

			Return isValid

		End Function

#End Region

#Region "Configuration Extensions"

		''' <summary>
		''' The configuration must not be Nothing, since its Addresses property is read without a
		''' check; Addresses itself is never Nothing.
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		Public Function GetEmailAddressInstance(ByVal instance As Diamond.Common.Objects.SystemEmail.Configuration, ByVal type As Diamond.Common.Enums.SystemEmail.AddressType) As Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem
			'Get address for specified type...
			Return instance.Addresses.GetEmailAddressInstance(type)
		End Function

		''' <summary>
		''' Evaluates whether a specific option is enabled or not.
        ''' </summary>
        ''' <returns>Returns True if option is enabled, else False.</returns>
		<System.Runtime.CompilerServices.Extension>
		Public Function IsOptionEnabled(ByVal instance As Diamond.Common.Objects.SystemEmail.Configuration, ByVal systemEmailOptionTypeId As Diamond.Common.Enums.SystemEmail.OptionType) As Boolean

			' Returns False for a missing configuration, an empty option list or an option type
			' that is not in the list, so an absent option reads the same as a disabled one.
			If (instance IsNot Nothing) Then

				If (instance.Options.Count > 0) Then

					Return instance.Options.IsOptionEnabled(systemEmailOptionTypeId)

				End If

			End If

			Return False

		End Function

		''' <summary>
		''' Validates the Configuration values such as required and format (length, numeric, datetime, etc...)
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Style", "IDE0060:Remove unused parameter", Justification:="<Pending>")>
		Public Function Validate(ByVal instance As Diamond.Common.Objects.SystemEmail.Configuration, ByVal diamondValidation As Diamond.Common.Objects.DiamondValidation, ByVal pattern As String) As Boolean

            Dim isValid = True

            'If parameters are valid...
            If (instance IsNot Nothing) Then

                ' Every check below runs even after an earlier one fails. A configuration with no
                ' addresses gets only a warning, and none at all for the ChangeSponsor type, but
                ' the address collection is still validated afterwards and can add its own To and
                ' From errors. The pattern is passed unchanged to each address format check.
                With instance

                    'If required parameters are empty, those values are not valid...
                    If (.SystemEmailTypeId = 0) Then
                        'Specify that the object is not valid...
                        isValid = False
                        ' When 0 is not a defined SystemEmailType member, a zero type id produces
                        ' this error and the one below.
                        AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, "The system email type is required.")
                    End If

                    'If system email type id not defined...
                    If (Not System.Enum.IsDefined(GetType(SystemEmailType), .SystemEmailTypeId)) Then
                        'Specify that the object is not valid...
                        isValid = False
                        AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The system email type '{.SystemEmailTypeId.ToString()}' is not valid.")
                    End If

                    'If email server is being required but not specified...
                    If (.SystemEmailServerListId <= 0) Then
                        'Specify that the object is not valid...
                        isValid = False
                        ' Zero and negative server ids are both rejected.
                        AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The email server is required.")
                    End If

                    'If description is being required but not specified...
                    If (.Description.SafeLength = 0) Then
                        'Specify that the object is not valid...
                        isValid = False
                        AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The description is required.")
                    End If

                    'If no email addresses are specified...
                    If (.Addresses.Count = 0 AndAlso Not (.SystemEmailTypeId = SystemEmailType.ChangeSponsor)) Then
                        'Provide warning...
                        AddValidationMessage(diamondValidation, ValidationItemType.ValidationWarning, $"No email addresses have been entered.")
                    End If

                    'If the address object is not valid...
                    If (Not .Addresses.Validate(diamondValidation, pattern, .SystemEmailTypeId, instance)) Then
                        'Specify that the object is not valid...
                        isValid = False
                    End If

                    'If the option object is not valid...
                    If (Not .Options.Validate(diamondValidation)) Then
                        'Specify that the object is not valid...
                        isValid = False
                    End If

                End With

            Else

                'Otherwise, record not found
                isValid = False
                ' A missing configuration is an error.
                AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, "The Configuration object reference is invalid.")

            End If

            Return isValid

		End Function

#End Region

#Region "ConfigurationAddressListItem Extensions"

		''' <summary>
		''' Returns Nothing and adds nothing when the collection is Nothing. The address is stored
		''' as given without a format check, and every new item gets a status code of 1.
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		Public Function Add(ByVal instance As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem), ByVal address As String, ByVal addressTypeId As Diamond.Common.Enums.SystemEmail.AddressType) As Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem

			Dim item As Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem = Nothing

			If (instance IsNot Nothing) Then

				'Add new address item...
				item = instance.AddNew()
				item.Address = address
				item.AddressTypeId = addressTypeId
				item.StatusCode = RowStatusCodes.Normal

			End If

			Return item

		End Function

		''' <summary>
		''' Returns String.Empty when there is no active address of the type, unlike
		''' GetEmailAddresses, which returns the text "&lt;Empty&gt;". Callers testing for no
		''' address must check the sentinel that matches the method.
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		Public Function GetEmailAddress(ByVal instance As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem), ByVal type As Diamond.Common.Enums.SystemEmail.AddressType) As String

			Dim address As Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem = instance.GetEmailAddressInstance(type)

			If (address IsNot Nothing) Then
				Return address.Address
			End If

			Return String.Empty

		End Function

		''' <summary>
		''' Inactive items are skipped, and when several active items share the type only the first
		''' in collection order is returned.
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		Public Function GetEmailAddressInstance(ByVal instance As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem), ByVal type As Diamond.Common.Enums.SystemEmail.AddressType) As Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem
			Return (From x In instance
					Where (x.AddressTypeId = type AndAlso x.IsActive)).FirstOrDefault()
		End Function

		<System.Runtime.CompilerServices.Extension>
		Public Function GetEmailAddresses(ByVal instance As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem), ByVal type As AddressType) As String

			Dim addresses As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem) = instance.GetEmailAddressInstances(type)
			If (addresses IsNot Nothing AndAlso addresses.Count > 0) Then
				Dim addressList As New StringBuilder()
				For Each address In addresses
					' The separator goes only between addresses, never before the first or after
					' the last.
					If (addressList.Length > 0) Then
						addressList.Append("; ")
					End If
					addressList.Append(address.Address)
				Next
				Return addressList.ToString()
			End If

			Return "<Empty>"

		End Function

		<System.Runtime.CompilerServices.Extension>
        Public Function GetEmailAddressInstances(ByVal instance As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem), ByVal type As AddressType) As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem)
            Return instance.Filter(Function(x) x.AddressTypeId = type AndAlso x.IsActive)
        End Function

		''' <summary>
		''' Validates the ConfigurationAddressListItem collection
		''' </summary>
        ''' <returns>Returns True(1) if valid, else False(0)</returns>
		<System.Runtime.CompilerServices.Extension>
		Public Function Validate(ByVal instance As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem), ByVal diamondValidation As Diamond.Common.Objects.DiamondValidation, ByVal pattern As String, ByVal systemEmailTypeId As Integer, ByVal config As Diamond.Common.Objects.SystemEmail.Configuration) As Boolean

			' Inactive addresses are skipped entirely. Only addresses that pass their own
			' validation are counted, so a malformed From address yields its format error and also
			' the "From email address is required" error. With two From entries of which one is
			' malformed, the count is 1 and the "only one From" error is not raised.
			Dim isValid = True
			Dim toAddressCount As Integer = 0
			Dim fromAddressCount As Integer = 0

			For Each address In instance

				'If this is not an active address, skip it...
				If (Not address.IsActive) Then
					Continue For
				End If

				'Validate the individual address...
				If (Not address.Validate(diamondValidation, pattern)) Then
					'Specify that the object is not valid...
					isValid = False
				Else
					'Determine if we have one and only one TO and From Address...
					Select Case address.AddressTypeId
						' Address types other than To and From are validated but not counted.
						Case AddressType.To : toAddressCount += 1
						Case AddressType.From : fromAddressCount += 1
					End Select
				End If

			Next

			'If we are not using a dynamic to address and we do not have at least one TO address...
			Select Case systemEmailTypeId
				' These types accept zero To addresses. For every other type, zero valid To
				' addresses is an error unless the configuration uses a dynamic To address, and
				' config must not be Nothing when that point is reached.
				Case SystemEmailType.ChangeSponsor,
					 SystemEmailType.ChangeVendorAccount,
					 SystemEmailType.ChangeVendorConnection,
					 SystemEmailType.ThirdPartyDownloadBatchFailureAlert,
					 SystemEmailType.ThirdPartyDownloadConnectorNeedsPassword
					'A To address is not required for these types...
				Case Else
					If (toAddressCount = 0) Then
						If (Not config.UseDynamicToAddress) Then
							'Specify that the object is not valid...
							isValid = False
							AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"At least one valid To email address is required.")
						End If
					End If
			End Select

			' Exactly one valid From address is required. ChangeSponsor may have none, but more
			' than one is still an error for it.
			If (fromAddressCount = 0 AndAlso Not (systemEmailTypeId = SystemEmailType.ChangeSponsor)) Then
				'Specify that the object is not valid...
				isValid = False
				AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"From email address is required.")
			ElseIf (fromAddressCount > 1) Then
				'Specify that the object is not valid...
				isValid = False
				AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"Only one From email address is allowed. A total of {fromAddressCount.ToString()} have been specified.")
			End If

			Return isValid

		End Function

		''' <summary>
		''' Validates the ConfigurationAddressListItem values such as required and format (length, numeric, datetime, etc...)
		''' </summary>
        ''' <returns>Returns True(1) if valid, else False(0)</returns>
		<System.Runtime.CompilerServices.Extension>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Style", "IDE0060:Remove unused parameter", Justification:="<Pending>")>
		Public Function Validate(ByVal instance As Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem, ByVal diamondValidation As Diamond.Common.Objects.DiamondValidation, ByVal pattern As String) As Boolean

			' A missing or inactive item returns True with no messages. Each remaining check is
			' independent, so one item can produce several errors. The format check is skipped
			' when UserId is nonzero, so the Address text of such an item is not checked against
			' the pattern.
			Dim isValid = True

			'If parameters are valid...
			If (instance IsNot Nothing) Then

				With instance

					'If record is active...
					If (.IsActive) Then

						'If system email type is not specified...
						If (.SystemEmailTypeId = 0) Then
							'Specify that the object is not valid...
							isValid = False
							AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The email address '{ .Address}' is missing the required system email type.")
						End If

						'If system email type id is not defined...
						If (Not System.Enum.IsDefined(GetType(SystemEmailType), .SystemEmailTypeId)) Then
							'Specify that the object is not valid...
							isValid = False
							AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The email address '{ .Address}' has an invalid system email type of { .SystemEmailTypeId.ToString()}.")
						End If

						'If not a user and address is not valid...
						If (.UserId = 0 AndAlso Not Diamond.Common.Objects.Email.IsValid(.Address, pattern)) Then
							'Specify that the object is not valid...
							isValid = False
							' For an undefined address type id, Enum.GetName returns Nothing and
							' the type name in this message is blank.
							AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The {System.Enum.GetName(GetType(AddressType), .AddressTypeId)} email address '{ .Address}' is not in a valid format.")
						End If

						'If address type is not specified...
						If (.AddressTypeId = 0) Then
							'Specify that the object is not valid...
							isValid = False
							AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The email address '{ .Address}' is missing the required address type.")
						End If

						'If address type id is not defined...
						If (Not System.Enum.IsDefined(GetType(AddressType), .AddressTypeId)) Then
							'Specify that the object is not valid...
							isValid = False
							AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The email address '{ .Address}' has an invalid address type of { .AddressTypeId.ToString()}.")
						End If

					End If

				End With

			End If

			Return isValid

		End Function

#End Region

#Region "ConfigurationOptionType Extensions"

		''' <summary>
		''' Only the first option with the matching type id counts. Later duplicates are ignored,
		''' and no active flag is consulted.
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		Public Function IsOptionEnabled(ByVal instance As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationOptionType), ByVal systemEmailOptionTypeId As Diamond.Common.Enums.SystemEmail.OptionType) As Boolean
			If (instance IsNot Nothing AndAlso instance.Count > 0) Then
				Dim option1 = (From x In instance
							   Where (x.SystemEmailOptionTypeId = systemEmailOptionTypeId)).FirstOrDefault()
				If (option1 IsNot Nothing) Then
					Return option1.IsEnabled
				End If
			End If
			Return False
		End Function

		''' <summary>
		''' Validates the ConfigurationOptionType collection
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		Public Function Validate(ByVal instance As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationOptionType), ByVal diamondValidation As Diamond.Common.Objects.DiamondValidation) As Boolean

			' A Nothing or empty collection is valid. Every option is validated, so messages from
			' all invalid options are collected.
			Dim isValid = True

			If (instance IsNot Nothing AndAlso instance.Count > 0) Then

				For Each item In instance

					'If the option object is not valid...
					If (Not item.Validate(diamondValidation)) Then
						'Specify that the object is not valid...
						isValid = False
					End If

				Next

			End If

			Return isValid

		End Function

		''' <summary>
		''' Validates the ConfigurationOptionType's values such as required and format (length, numeric, datetime, etc...)
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Style", "IDE0060:Remove unused parameter", Justification:="<Pending>")>
		Public Function Validate(ByVal instance As Diamond.Common.Objects.SystemEmail.ConfigurationOptionType, ByVal diamondValidation As Diamond.Common.Objects.DiamondValidation) As Boolean

			' The value is checked only when it is not empty and only for the CheckboxChecked data
			' type, which accepts "1" or "0" after trimming: " 1 " passes, while "true" and "yes"
			' fail. Textbox and any other data type accept any value, and an empty value is
			' accepted for every type.
			Dim isValid = True

			'If parameters are valid...
			If (instance IsNot Nothing) Then

				With instance

					'If required parameters are empty, those values are not valid...
					If (.SystemEmailTypeId = 0) Then
						'Specify that the object is not valid...
						isValid = False
						AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, "The system email type is required.")
					End If

					'If system email option type id not defined...
					If (Not System.Enum.IsDefined(GetType(Diamond.Common.Enums.SystemEmail.OptionType), .SystemEmailOptionTypeId)) Then
						'Specify that the object is not valid...
						isValid = False
						AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The system email option type '{.SystemEmailOptionTypeId.ToString()}' is not valid.")
					End If

					'If value is specified...
					If (.Value.SafeLength > 0) Then

						Select Case .DataTypeId

							Case Diamond.Common.Objects.Codelookup.DataTypeItem.CheckboxChecked

								Select Case .Value.Trim()
									Case "1", "0"
										'do nothing
									Case Else
										'Specify that the object is not valid...
										isValid = False
										AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, $"The value of '{ .Value.Trim()}' for '{ CType(.SystemEmailOptionTypeId, Diamond.Common.Enums.SystemEmail.OptionType).GetDescription()}' is not valid.  Please enter '1' for true or '0' for false.")
								End Select

							Case Diamond.Common.Objects.Codelookup.DataTypeItem.Textbox
								'do nothing
						End Select

					End If

				End With

			Else

				'Otherwise, record not found
				isValid = False
				AddValidationMessage(diamondValidation, ValidationItemType.ValidationError, "The Configuration Option Type object reference is invalid.")

			End If

			Return isValid

		End Function

#End Region

		''' <summary>
		''' Adds a validation result object to the specified collection.
		''' </summary>
		<System.Runtime.CompilerServices.Extension>
		Private Sub AddValidationMessage(ByVal diamondValidation As Diamond.Common.Objects.DiamondValidation, ByVal type As ValidationItemType, ByVal message As String)
			' With no validation object the messages are dropped, but the returned Boolean still
			' reports the failure.
			If (diamondValidation IsNot Nothing) Then
				diamondValidation.AddItem(type, message)
			End If
		End Sub

	End Module

End Namespace
