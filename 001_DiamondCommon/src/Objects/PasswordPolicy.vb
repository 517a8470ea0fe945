Namespace Objects
	''' <summary>
	''' Password and login policy row in the PasswordPolicy table, keyed by passwordpolicy_id.
	''' Because every member has EmitDefaultValue False, a receiver cannot tell a policy value of 0
	''' or False from one that was not sent.
	''' </summary>
	<Serializable()>
	<Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<Common.Attributes.DataTable("Connection_Company", "PasswordPolicy", "", "passwordpolicy_id")>
	<Common.Attributes.DataFieldMissing("added_date")>
	Public Class PasswordPolicy
		Inherits InsTableObject

#Region "Member Variables"

		''' <summary>
		''' The DataField string is the database column and the DataMember Name is the serialized
		''' name. The two follow different spelling styles, so renaming a member means editing each
		''' attribute on its own. The setter's string argument repeats the DataMember Name as well.
		''' </summary>
		<Common.Attributes.DataField("passwordpolicy_id")>
		<Runtime.Serialization.DataMember(Name:="PasswordPolicyId", EmitDefaultValue:=False)>
		Protected m_PasswordPolicyId As IdValue

		''' <summary>
		''' The five minimum-count fields from here map the min_* columns as Integer values. Nothing
		''' in this class checks them against each other or against zero. For example, uppercase 4,
		''' lowercase 4, numeric 4 and other 4 with MinimumLength 8 is stored exactly as given.
		''' </summary>
		<Common.Attributes.DataField("min_length")>
		<Runtime.Serialization.DataMember(Name:="MinimumLength", EmitDefaultValue:=False)>
		Protected m_MinimumLength As Integer

		<Common.Attributes.DataField("min_uppercase")>
		<Runtime.Serialization.DataMember(Name:="MinimumUppercase", EmitDefaultValue:=False)>
		Protected m_MinimumUppercase As Integer

		<Common.Attributes.DataField("min_lowercase")>
		<Runtime.Serialization.DataMember(Name:="MinimumLowercase", EmitDefaultValue:=False)>
		Protected m_MinimumLowercase As Integer

		<Common.Attributes.DataField("min_numeric")>
		<Runtime.Serialization.DataMember(Name:="MinimumNumeric", EmitDefaultValue:=False)>
		Protected m_MinimumNumeric As Integer

		<Common.Attributes.DataField("min_other")>
		<Runtime.Serialization.DataMember(Name:="MinimumOther", EmitDefaultValue:=False)>
		Protected m_MinimumOther As Integer

		''' <summary>
		''' No unit for UserLockTime is recorded in this class, so confirm it where the value is
		''' used before changing how it is filled or read.
		''' </summary>
		<Common.Attributes.DataField("failed_login_attempt_limit")>
		<Runtime.Serialization.DataMember(Name:="FailedLoginAttemptLimit", EmitDefaultValue:=False)>
		Protected m_FailedLoginAttemptLimit As Integer

		<Common.Attributes.DataField("user_lock_time")>
		<Runtime.Serialization.DataMember(Name:="UserLockTime", EmitDefaultValue:=False)>
		Protected m_UserLockTime As Integer

		''' <summary>
		''' The four fields from here are Short, unlike their Integer neighbours, so each holds at
		''' most 32767. Widening one means changing the field and both the property type and the
		''' setter parameter type together.
		''' </summary>
		<Common.Attributes.DataField("number_of_days_warn_password_change")>
		<Runtime.Serialization.DataMember(Name:="NumberOfDaysWarnPasswordChange", EmitDefaultValue:=False)>
		Protected m_NumberOfDaysWarnPasswordChange As Short

		<Common.Attributes.DataField("number_of_days_password_change")>
		<Runtime.Serialization.DataMember(Name:="NumberOfDaysPasswordChange", EmitDefaultValue:=False)>
		Protected m_NumberOfDaysPasswordChange As Short

		<Common.Attributes.DataField("unable_to_reuse_password_number_of_days")>
		<Runtime.Serialization.DataMember(Name:="UnableToReusePasswordNumberOfDays", EmitDefaultValue:=False)>
		Protected m_UnableToReusePasswordNumberOfDays As Short

		<Common.Attributes.DataField("unable_to_reuse_previous_passwords_count")>
		<Runtime.Serialization.DataMember(Name:="UnableToReusePreviousPasswordsCount", EmitDefaultValue:=False)>
		Protected m_UnableToReusePreviousPasswordsCount As Short

		''' <summary>
		''' These four fields back the properties whose setters call SetFieldValue2. Keep any new
		''' field that belongs with them in this group, so the split between the two setter styles
		''' stays easy to see.
		''' </summary>
		<Common.Attributes.DataField("temporary_password_minutes")>
		<Runtime.Serialization.DataMember(Name:="TemporaryPasswordMinutes", EmitDefaultValue:=False)>
		Protected m_TemporaryPasswordMinutes As Integer

		<Common.Attributes.DataField("time_based_one_time_password_minutes")>
		<Runtime.Serialization.DataMember(Name:="TimeBasedOneTimePasswordMinutes", EmitDefaultValue:=False)>
		Protected m_TimeBasedOneTimePasswordMinutes As Integer

		<Common.Attributes.DataField("user_token_expiration_days")>
		<Runtime.Serialization.DataMember(Name:="UserTokenExpirationDays", EmitDefaultValue:=False)>
		Protected m_UserTokenExpirationDays As Integer

		''' <summary>
		''' As the only Boolean member, this field starts False on a new instance until something
		''' assigns it.
		''' </summary>
		<Common.Attributes.DataField("exclude_integration_token_users")>
		<Runtime.Serialization.DataMember(Name:="ExcludeIntegrationTokenUsers", EmitDefaultValue:=False)>
		Protected m_ExcludeIntegrationTokenUsers As Boolean

#End Region

#Region "Ctors"
#End Region

#Region "Plumbing"
		''' <summary>
		''' Every getter in this region returns its backing field directly, with no base-class call,
		''' so reading a property never triggers the change handling that setters do.
		''' </summary>
		Public Property PasswordPolicyId As IdValue
			Get
				Return m_PasswordPolicyId
			End Get
			Set(ByVal value As IdValue)
				' Setters pass through SetFieldValue rather than assigning the field, so the base
				' class is told of each change. Writing an m_ field directly skips that call.
				Me.SetFieldValue(m_PasswordPolicyId, value, "PasswordPolicyId", True)
			End Set
		End Property

		''' <summary>
		''' The third argument is the property name written out as a literal. If a rename misses it,
		''' the call names a property that no longer exists, and the compiler cannot catch the
		''' mismatch.
		''' </summary>
		Public Property MinimumLength As Integer
			Get
				Return m_MinimumLength
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(m_MinimumLength, value, "MinimumLength", True)
			End Set
		End Property

		Public Property MinimumUppercase As Integer
			Get
				Return m_MinimumUppercase
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(m_MinimumUppercase, value, "MinimumUppercase", True)
			End Set
		End Property

		Public Property MinimumLowercase As Integer
			Get
				Return m_MinimumLowercase
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(m_MinimumLowercase, value, "MinimumLowercase", True)
			End Set
		End Property

		Public Property MinimumNumeric As Integer
			Get
				Return m_MinimumNumeric
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(m_MinimumNumeric, value, "MinimumNumeric", True)
			End Set
		End Property

		Public Property MinimumOther As Integer
			Get
				Return m_MinimumOther
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(m_MinimumOther, value, "MinimumOther", True)
			End Set
		End Property

		''' <summary>
		''' The value arrives unchecked. Zero or a negative limit passes through the setter like any
		''' other number.
		''' </summary>
		Public Property FailedLoginAttemptLimit As Integer
			Get
				Return m_FailedLoginAttemptLimit
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(m_FailedLoginAttemptLimit, value, "FailedLoginAttemptLimit", True)
			End Set
		End Property

		Public Property UserLockTime As Integer
			Get
				Return m_UserLockTime
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(m_UserLockTime, value, "UserLockTime", True)
			End Set
		End Property

		''' <summary>
		''' Example: with Option Strict off, assigning an Integer variable holding 40000 to this
		''' property fails with an OverflowException during the conversion to Short, before
		''' SetFieldValue runs. A value of 32767 passes.
		''' </summary>
		Public Property NumberOfDaysWarnPasswordChange As Short
			Get
				Return m_NumberOfDaysWarnPasswordChange
			End Get
			Set(ByVal value As Short)
				Me.SetFieldValue(m_NumberOfDaysWarnPasswordChange, value, "NumberOfDaysWarnPasswordChange", True)
			End Set
		End Property

		Public Property NumberOfDaysPasswordChange As Short
			Get
				Return m_NumberOfDaysPasswordChange
			End Get
			Set(ByVal value As Short)
				Me.SetFieldValue(m_NumberOfDaysPasswordChange, value, "NumberOfDaysPasswordChange", True)
			End Set
		End Property

		''' <summary>
		''' The two reuse settings are separate Short values, one a day count and one a password
		''' count. Setting either does not change the other.
		''' </summary>
		Public Property UnableToReusePasswordNumberOfDays As Short
			Get
				Return m_UnableToReusePasswordNumberOfDays
			End Get
			Set(ByVal value As Short)
				Me.SetFieldValue(m_UnableToReusePasswordNumberOfDays, value, "UnableToReusePasswordNumberOfDays", True)
			End Set
		End Property

		Public Property UnableToReusePreviousPasswordsCount As Short
			Get
				Return m_UnableToReusePreviousPasswordsCount
			End Get
			Set(ByVal value As Short)
				Me.SetFieldValue(m_UnableToReusePreviousPasswordsCount, value, "UnableToReusePreviousPasswordsCount", True)
			End Set
		End Property

		''' <summary>
		''' This and the three properties after it keep the same getter shape as the rest. Only the
		''' setter's base-class method differs.
		''' </summary>
		Public Property TemporaryPasswordMinutes As Integer
			Get
				Return m_TemporaryPasswordMinutes
			End Get
			Set(ByVal value As Integer)
				' The last four properties call SetFieldValue2 instead of SetFieldValue. When
				' adding or editing a property, keep the call its neighbours use rather than
				' mixing the two.
				Me.SetFieldValue2(m_TemporaryPasswordMinutes, value, "TemporaryPasswordMinutes", True)
			End Set
		End Property

		Public Property TimeBasedOneTimePasswordMinutes As Integer
			Get
				Return m_TimeBasedOneTimePasswordMinutes
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue2(m_TimeBasedOneTimePasswordMinutes, value, "TimeBasedOneTimePasswordMinutes", True)
			End Set
		End Property

		''' <summary>
		''' The value is held as a plain Integer. The setter does not reject zero or negative day
		''' counts.
		''' </summary>
		Public Property UserTokenExpirationDays As Integer
			Get
				Return m_UserTokenExpirationDays
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue2(m_UserTokenExpirationDays, value, "UserTokenExpirationDays", True)
			End Set
		End Property

		''' <summary>
		''' Because this is the last property and uses SetFieldValue2, a new Boolean added after it
		''' would, by the neighbour rule above, follow the same call.
		''' </summary>
		Public Property ExcludeIntegrationTokenUsers As Boolean
			Get
				Return m_ExcludeIntegrationTokenUsers
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue2(m_ExcludeIntegrationTokenUsers, value, "ExcludeIntegrationTokenUsers", True)
			End Set
		End Property

#End Region

	End Class

End Namespace
