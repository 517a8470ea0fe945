' Keeps system settings from the first table of a DataSet in a case-insensitive dictionary keyed
' by parent path plus value name, alongside four flags read straight from the application
' settings. The constructor reads the application settings first, then loads the table unless the
' product is Composer. Every typed getter goes through SystemSettingString, which goes through
' DictionarySearch. Each getter turns its default into a string and parses the result back. A
' missing setting yields the default and, when "Diamond\Validate System Settings" and
' "Diamond\DataFill" are both true in an interactive process, a message box.
Option Explicit On
Option Strict On

Imports Diamond.Common.StaticDataManager.Objects
Imports System.Configuration
Imports System.Runtime.Serialization

Imports Ralrolor.RuleEngine.Common

Namespace Global.Diamond.Common.StaticDataManager.SupportObjects.SystemSettingsData
	<Serializable()> _
	<DataContract(Name:="SDMSystemSettings", [Namespace]:="http://www.vendor.example/common/objects/1.0")> _
	<KnownType(GetType(Diamond.Common.Objects.SystemTables.SystemSettings))> _
	Public Class SystemSettings
		Inherits Diamond.Common.Objects.InsObject

#Region " Diamond By Default Properties "

		''' <summary>
		''' The five properties in this region carry no DataMember attribute, so data contract
		''' serialization does not carry them. Only _SettingsDictionary is serialized.
		''' </summary>
		Public Property LoadLastPolicyOnDiamondLoad() As Boolean
			Get
				Return m_LoadLastPolicyOnDiamondLoad
			End Get
			Set(ByVal value As Boolean)
				m_LoadLastPolicyOnDiamondLoad = value
			End Set
		End Property
		Private m_LoadLastPolicyOnDiamondLoad As Boolean

		Public Property UserDomain() As String
			Get
				Return m_UserDomain
			End Get
			Set(ByVal value As String)
				m_UserDomain = value
			End Set
		End Property
		Private m_UserDomain As String = String.Empty

		Public Property UseWebService() As Boolean
			Get
				Return m_UseWebService
			End Get
			Set(ByVal value As Boolean)
				m_UseWebService = value
			End Set
		End Property
		Private m_UseWebService As Boolean = False

		Public Property UseWindowsAuthentication() As Boolean
			Get
				Return m_UseWindowsAuthentication
			End Get
			Set(ByVal value As Boolean)
				m_UseWindowsAuthentication = value
			End Set
		End Property
		Private m_UseWindowsAuthentication As Boolean = False

		Public Property WebServiceUrl() As String
			Get
				Return m_WebServiceUrl
			End Get
			Set(ByVal value As String)
				m_WebServiceUrl = value
			End Set
		End Property
		Private m_WebServiceUrl As String = ""

#End Region


        ''' <summary>
        ''' This is the only serialized member. It is Nothing until LoadData runs.
        ''' </summary>
        <DataMember()> _
        Private _SettingsDictionary As SystemSettingDictionary
        ''' <summary>
        ''' Application settings are applied before the table is loaded, so the flags are set even
        ''' when the DataSet is not used.
        ''' </summary>
        Public Sub New(ByVal sourceData As DataSet)
            Dim keyVal As String

            'Initializing the settings with AppSettings.config file configuration.
            keyVal = ConfigurationManager.AppSettings.Item("UseWebService")
            ' A property passed ByRef in Visual Basic is copied in and then written back through
            ' its setter. A missing or empty key therefore sets False, or "" for UserDomain,
            ' instead of keeping the field's initial value.
            SetSetting(keyVal, Me.UseWebService)

            'Get the UseWindowsAuthentication from the AppSetting.config directly. 
            keyVal = ConfigurationManager.AppSettings.Item("UseWindowsAuthentication")
            SetSetting(keyVal, Me.UseWindowsAuthentication)

            'Get the UserDomain from the AppSetting.config directly. 
            keyVal = ConfigurationManager.AppSettings.Item("Domain")
            ' UserDomain is read from the key "Domain", not from "UserDomain".
            SetSetting(keyVal, Me.UserDomain)


            'Get the LoadLastPolicyOnDiamondLoad from the appsetting.config directly. 
            keyVal = ConfigurationManager.AppSettings.Item("LoadLastPolicyOnDiamondLoad")
            SetSetting(keyVal, Me.LoadLastPolicyOnDiamondLoad)

            ' For Composer the table is never loaded and _SettingsDictionary stays Nothing.
            ' SystemSettingString returns the default before it searches; DictionarySearch
            ' reads the missing table as a miss, so ParentSettingId and SystemSettingId give -1.
            If ConfigurationManager.AppSettings.Get("ProductDescription") <> "Composer" Then
                Me.LoadData(sourceData)
            End If

        End Sub

#Region " public methods    "
        ''' <summary>
        ''' Returns -1 when the path and name pair is not in the dictionary or no table was loaded.
        ''' </summary>
        Public Function ParentSettingId(ByVal parentPath As String, ByVal valueName As String) As Integer
            Dim result As Integer = -1

            Dim systemSetting As Diamond.Common.Objects.SystemTables.SystemSettings = Me.DictionarySearch(parentPath, valueName)

            ' "Is Nothing = False" has the same meaning as IsNot Nothing here.
            If systemSetting Is Nothing = False Then
                result = systemSetting.ParentId
            End If

            Return result

        End Function
        Public Function SystemSettingId(ByVal parentPath As String, ByVal valueName As String) As Integer
            Dim result As Integer = -1

            Dim systemSetting As Diamond.Common.Objects.SystemTables.SystemSettings = Me.DictionarySearch(parentPath, valueName)

            If systemSetting Is Nothing = False Then
                result = systemSetting.SettingId
            End If

            Return result

        End Function
        Public Function SystemSettingBool(ByVal parentPath As String, ByVal valueName As String) As Boolean
            Return SystemSettingBool(parentPath, valueName, False)
        End Function

        ''' <summary>
        ''' The default is turned into text and parsed back by IsTrue. False becomes "False", then
        ''' "FALSE", then False. True becomes "TRUE", then True. A stored "Y" or "1" also reads as
        ''' True, and any other text reads as False.
        ''' </summary>
        Public Function SystemSettingBool(ByVal parentPath As String, ByVal valueName As String, ByVal defaultValue As Boolean) As Boolean
            Dim result As Boolean = False

            result = Me.IsTrue(Me.SystemSettingString(parentPath, valueName, defaultValue.ToString))

            Return result
        End Function

        Public Function SystemSettingDecimal(ByVal parentPath As String, ByVal valueName As String) As Decimal
            Return Me.SystemSettingDecimal(parentPath, valueName, Decimal.Zero)
        End Function

        ''' <summary>
        ''' A stored " 12.5 " is trimmed and parsed to 12.5. Text that does not parse, such as
        ''' "abc", returns defaultValue. A missing setting returns defaultValue's own string, parsed
        ''' back.
        ''' </summary>
        Public Function SystemSettingDecimal(ByVal parentPath As String, ByVal valueName As String, ByVal defaultValue As Decimal) As Decimal
            Dim result As Decimal = defaultValue
            Dim value As Decimal

            'remove leading or trailing spaces and return the value
            If Decimal.TryParse(Me.SystemSettingString(parentPath, valueName, defaultValue.ToString).Trim(), value) = True Then
                result = value
            End If

            Return result

        End Function

        Public Function SystemSettingInteger(ByVal parentPath As String, ByVal valueName As String) As Integer
            Return Me.SystemSettingInteger(parentPath, valueName, 0)
        End Function

        ''' <summary>
        ''' A stored " 42 " is trimmed and gives 42. A stored "4.2" fails Integer.TryParse and
        ''' returns defaultValue.
        ''' </summary>
        Public Function SystemSettingInteger(ByVal parentPath As String, ByVal valueName As String, ByVal defaultValue As Integer) As Integer
            Dim result As Integer = defaultValue
            Dim value As Integer

            'remove leading or trailing spaces and return the value
            If Integer.TryParse(Me.SystemSettingString(parentPath, valueName, defaultValue.ToString).Trim(), value) = True Then
                result = value
            End If

            Return result

        End Function


        Public Function SystemSettingFileName(ByVal parentPath As String, ByVal valueName As String) As String
            Return SystemSettingFileName(parentPath, valueName, String.Empty)
        End Function

        ''' <summary>
        ''' The FileName and DirName overloads are plain string lookups with no path checks.
        ''' </summary>
        Public Function SystemSettingFileName(ByVal parentPath As String, ByVal valueName As String, ByVal defaultValue As String) As String
            Return Me.SystemSettingString(parentPath, valueName, defaultValue)

        End Function

        Public Function SystemSettingDirName(ByVal parentPath As String, ByVal valueName As String) As String
            Return SystemSettingDirName(parentPath, valueName, String.Empty)
        End Function

        Public Function SystemSettingDirName(ByVal parentPath As String, ByVal valueName As String, ByVal defaultValue As String) As String
            Return Me.SystemSettingString(parentPath, valueName, defaultValue)

        End Function

        Public Function SystemSettingString(ByVal parentPath As String, ByVal valueName As String) As String
            Return SystemSettingString(parentPath, valueName, String.Empty)
        End Function

        Public Function SystemSettingString(ByVal parentPath As String, ByVal valueName As String, ByVal defaultValue As String) As String
            Dim systemSetting As Common.Objects.SystemTables.SystemSettings
            Dim result As String = defaultValue

            'return the default value if the product is Composer
            If ConfigurationManager.AppSettings.Get("ProductDescription") = "Composer" Then
                Return defaultValue
            End If
            'Search for the setting
            systemSetting = Me.DictionarySearch(parentPath, valueName)

            If systemSetting Is Nothing = False Then
                ' A setting that exists is returned as stored, even when empty. The default
                ' applies only when the key is absent.
                result = systemSetting.ValueData
            Else
                ' Any error in the warning block is skipped, and result keeps defaultValue.
                On Error Resume Next
                ' A warning needs both "Validate System Settings" and "DataFill" to be true. They
                ' are read from the dictionary directly: reading them through SystemSettingBool
                ' would come back here, without end, whenever one of them is missing.
                Dim validateSettings = Me.DictionarySearch("Diamond", "Validate System Settings")
                Dim dataFill = Me.DictionarySearch("Diamond", "DataFill")
                If validateSettings IsNot Nothing AndAlso Me.IsTrue(validateSettings.ValueData) AndAlso dataFill IsNot Nothing AndAlso Me.IsTrue(dataFill.ValueData) Then

                    'show the message box only in interactive mode.
                    If Environment.UserInteractive Then 'prevents windows services from locking on this message (pop-up)
                        MsgBox("System setting, """ & parentPath & "\" & valueName & """, not found." & Environment.NewLine & Environment.NewLine & "(This validation can be turned off in the System Settings Editor under ""Diamond\Validate System Settings"")", _
                                MsgBoxStyle.Exclamation, _
                                "System Setting Not Found")
                    End If

                End If
            End If

            Return result

        End Function


#End Region

#Region "Some private functions "
        'helper function that creates keys for lookup
        Private Function CreateKey(ByVal parentPath As String, ByVal valueName As String) As String
            ' The two parts are joined with no separator and only the outer spaces are trimmed.
            ' "Diamond" and "DataFill" become "DiamondDataFill".
            Return (parentPath & valueName).Trim()
        End Function

        'helper function that provides DRY access to dictionary
        Private Function DictionarySearch(ByVal parentPath As String, ByVal valueName As String) As Diamond.Common.Objects.SystemTables.SystemSettings
            Dim searchResult As Diamond.Common.Objects.SystemTables.SystemSettings = Nothing

            ' A miss, or no table loaded, is only traced and returns Nothing; callers decide the default.
            If Me._SettingsDictionary Is Nothing OrElse Not Me._SettingsDictionary.TryGetValue(Me.CreateKey(parentPath, valueName), searchResult) Then
                Diamond.Common.Diagnostics.DebugUtils.Trace( _
                    String.Format("Unable to find system setting [{0}\{1}]", parentPath, valueName))
            End If

            Return searchResult

        End Function

        Private Function IsTrue(ByVal str As String) As Boolean
            Dim result As Boolean = False
            ' Case is ignored and spaces are trimmed, so " yes " becomes "YES" and reads as True.
            ' Anything outside the five listed words is False.
            Dim data As String = str.ToUpper.Trim()

            Select Case data
                Case "TRUE", "T", "1", "YES", "Y"
                    result = True
            End Select

            Return result

        End Function

        Private Sub LoadData(ByVal sourceData As DataSet)
            ' The dictionary is replaced, not merged, and its capacity is set to the row count of
            ' the first table. Other tables in the DataSet are ignored.
            Me._SettingsDictionary = New SystemSettingDictionary(sourceData.Tables(0).Rows.Count)

            Dim systemSettingData As Diamond.Common.Objects.SystemTables.SystemSettings
            systemSettingData = Nothing

            For Each row As DataRow In sourceData.Tables(0).Rows
                systemSettingData = New Diamond.Common.Objects.SystemTables.SystemSettings()
                With systemSettingData
                    ' The columns are read by name. Integer.Parse throws on non-numeric or null
                    ' text, and Convert.ToBoolean throws on a DBNull system_key, which stops the
                    ' load.
                    .ParentId = Integer.Parse(row("parent_id").ToString)
                    .ParentPath = row("parent_path").ToString
                    .SettingId.Id = Integer.Parse(row("setting_id").ToString)
                    .SystemKey = Convert.ToBoolean(row("system_key"))
                    .ValueData = row("value_data").ToString
                    .ValueName = row("value_name").ToString
                    .DataTypeId = Integer.Parse(row("datatype_id").ToString)
                End With
                ' Add throws on a duplicate key. Two rows whose joined path and name are equal
                ' when case is ignored make the whole load fail.
                Me._SettingsDictionary.Add(Me.CreateKey(systemSettingData.ParentPath, systemSettingData.ValueName), systemSettingData)
                systemSettingData = Nothing
            Next
        End Sub

#End Region

#Region " Basic Class Object Setting Functions "

        ''' <summary>
        ''' Only the five words accepted by IsTrue count as true. Nothing and "" both give False.
        ''' </summary>
        Private Sub SetSetting(ByVal setting As String, ByRef settingProperty As Boolean)
            If setting IsNot Nothing AndAlso setting.Length > 0 Then
                settingProperty = IsTrue(setting)
            Else
                settingProperty = False
            End If
        End Sub

        ''' <summary>
        ''' Nothing is turned into "" so UserDomain is never Nothing after the constructor.
        ''' </summary>
        Private Sub SetSetting(ByVal setting As String, ByRef settingProperty As String)
            If setting IsNot Nothing AndAlso setting.Length > 0 Then
                settingProperty = setting
            Else
                settingProperty = ""
            End If
        End Sub

#End Region
    End Class
    <Serializable()> _
    <KnownType(GetType(Diamond.Common.Objects.SystemTables.SystemSettings))> _
    Public NotInheritable Class SystemSettingDictionary
        Inherits Dictionary(Of String, Diamond.Common.Objects.SystemTables.SystemSettings)

        Public Sub New()
            ' Lookups ignore case, so "diamonddatafill" finds the key "DiamondDataFill".
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity, StringComparer.OrdinalIgnoreCase)
        End Sub

        ''' <summary>
        ''' Dictionary implements ISerializable, so binary deserialization of this type calls this
        ''' constructor.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class
End Namespace
