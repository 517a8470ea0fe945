' Maps two kinds of rows, interface settings and the options linked to them, into data-contract
' objects. The DataTable and DataField attributes bind each field to a column, and the DataMember
' attributes let the same objects travel over services. InterfaceSettingsOptions points back to an
' InterfaceSetting through InterfaceSettingsId. Every setter passes its value through the
' inherited SetFieldValue helper instead of writing the field directly. Each class pairs three
' serialization callbacks: before writing, blank strings are nulled so they are left out; after
' writing, they are restored as empty strings; after reading, missing strings become empty
' strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ''' <summary>
    ''' One InterfaceSettings row: its group and interface type, data type, agency-based and dynamic
    ''' flags, and separate production and test defaults. Every member uses EmitDefaultValue:=False,
    ''' so zero integers, False booleans and null strings are left out of the message and read back
    ''' as those same defaults.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "InterfaceSettings", "", "interfacesettings_id")>
    Public Class InterfaceSetting
        Inherits InsObject

        'commonly used
        'agency_based
        'pcadded_date
        'last_modified_date
        'interfacesettings_id
        'dscr

        Sub New()

        End Sub

        '<Key: Single>
        <DataField("interfacesettings_id")>
        <DataMember(Name:="InterfaceSettingsId", EmitDefaultValue:=False)>
        Protected m_InterfaceSettingsId As Integer
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the InterfaceSettingsId field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property InterfaceSettingsId() As Integer
            Get
                Return Me.m_InterfaceSettingsId
            End Get
            Set(ByVal value As Integer)
                ' Integer, string and boolean setters in this file pass True as the last
                ' SetFieldValue argument, while the date setters pass False; match the pattern of
                ' the field's type when adding a member.
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceSettingsId, value, "InterfaceSettingsId", True)
            End Set
        End Property

        ''' <summary>
        ''' Group and type ids are plain integer columns. A value of 0 is both the unset value and
        ''' the value omitted from serialized output.
        ''' </summary>
        <DataField("interfacesettingsgroup_id")>
        <DataMember(Name:="InterfaceSettingsGroupId", EmitDefaultValue:=False)>
        Protected m_InterfaceSettingsGroupId As Integer
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the InterfaceSettingsGroupId field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property InterfaceSettingsGroupId() As Integer
            Get
                Return Me.m_InterfaceSettingsGroupId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceSettingsGroupId, value, "InterfaceSettingsGroupId", True)
            End Set
        End Property

        <DataField("interfacetype_id")>
        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
        Protected m_InterfaceTypeId As Integer
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the InterfaceTypeId field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property InterfaceTypeId() As Integer
            Get
                Return Me.m_InterfaceTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceTypeId, value, "InterfaceTypeId", True)
            End Set
        End Property


        ''' <summary>
        ''' The string fields in this class have no initializer, so an object built with New holds
        ''' Nothing here until a setter or one of the callbacks below replaces it. Code reading
        ''' Description on a fresh object must allow for Nothing.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the Description field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property


        <DataField("help_dscr")>
        <DataMember(Name:="HelpDescription", EmitDefaultValue:=False)>
        Protected m_HelpDescription As String
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the HelpDescription field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property HelpDescription() As String
            Get
                Return Me.m_HelpDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_HelpDescription, value, "HelpDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' AgencyBased, IsDynamic and FileDirectionOutput are independent flags. Because of
        ''' EmitDefaultValue:=False, a False flag is not written and a receiver reads it back as
        ''' False, so an omitted flag and a False flag look the same.
        ''' </summary>
        <DataField("agency_based")>
        <DataMember(Name:="AgencyBased", EmitDefaultValue:=False)>
        Protected m_AgencyBased As Boolean
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the AgencyBased field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property AgencyBased() As Boolean
            Get
                Return Me.m_AgencyBased
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AgencyBased, value, "AgencyBased", True)
            End Set
        End Property

        <DataField("datatype_id")>
        <DataMember(Name:="DataTypeId", EmitDefaultValue:=False)>
        Protected m_DataTypeId As Integer
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the DataTypeId field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property DataTypeId() As Integer
            Get
                Return Me.m_DataTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DataTypeId, value, "DataTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The production and test defaults are handled by the callbacks below like the other
        ''' strings. For example, a whitespace-only default such as "  " is nulled before writing
        ''' and comes back as "" afterwards, on the sender's own object too.
        ''' </summary>
        <DataField("default_production_value")>
        <DataMember(Name:="DefaultProductionValue", EmitDefaultValue:=False)>
        Protected m_DefaultProductionValue As String
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the DefaultProductionValue field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property DefaultProductionValue() As String
            Get
                Return Me.m_DefaultProductionValue
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_DefaultProductionValue, value, "DefaultProductionValue", True)
            End Set
        End Property

        <DataField("is_dynamic")>
        <DataMember(Name:="IsDynamic", EmitDefaultValue:=False)>
        Protected m_IsDynamic As Boolean
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the IsDynamic field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property IsDynamic() As Boolean
            Get
                Return Me.m_IsDynamic
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsDynamic, value, "IsDynamic", True)
            End Set
        End Property

        <DataField("file_direction_output")>
        <DataMember(Name:="FileDirectionOutput", EmitDefaultValue:=False)>
        Protected m_FileDirectionOutput As Boolean
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the FileDirectionOutput field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property FileDirectionOutput() As Boolean
            Get
                Return Me.m_FileDirectionOutput
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FileDirectionOutput, value, "FileDirectionOutput", True)
            End Set
        End Property

        <DataField("default_test_value")>
        <DataMember(Name:="DefaultTestValue", EmitDefaultValue:=False)>
        Protected m_DefaultTestValue As String
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the DefaultTestValue field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property DefaultTestValue() As String
            Get
                Return Me.m_DefaultTestValue
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_DefaultTestValue, value, "DefaultTestValue", True)
            End Set
        End Property

        ''' <summary>
        ''' The 1/1/1800 initializer applies only to objects built with New. EmitDefaultValue:=False
        ''' omits a Date only when it equals 1/1/0001, so 1/1/1800 is still written out. A received
        ''' message that lacks the member yields 1/1/0001, because the data contract serializer does
        ''' not run field initializers.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#
        ''' <summary>
        ''' Gets and sets the PCAddedDate field
        ''' </summary>
        Public Property PCAddedDate() As Date
            Get
                Return Me.m_PCAddedDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of Date)(Me.m_PCAddedDate, value, "PCAddedDate", False)
            End Set
        End Property

        <DataField("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date = #1/1/1800#
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the LastModifiedDate field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property LastModifiedDate() As Date
            Get
                Return Me.m_LastModifiedDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of Date)(Me.m_LastModifiedDate, value, "LastModifiedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before this object is written. Blank or whitespace-only strings are set to
        ''' Nothing so EmitDefaultValue:=False drops them from the message. This changes the live
        ''' object, so OnSerializedMethod must run afterwards to undo it.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace also matches strings such as " ", so those lose their content
            ' here, not only their element in the message.
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_HelpDescription) Then
                Me.m_HelpDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_DefaultProductionValue) Then
                Me.m_DefaultProductionValue = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_DefaultTestValue) Then
                Me.m_DefaultTestValue = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing finishes and sets every field nulled in OnSerializingMethod back to
        ''' String.Empty. A field that was already Nothing before serialization also comes out
        ''' empty; for example, a fresh object's Description goes from Nothing to "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_HelpDescription Is Nothing Then
                Me.m_HelpDescription = String.Empty
            End If

            If Me.m_DefaultProductionValue Is Nothing Then
                Me.m_DefaultProductionValue = String.Empty
            End If

            If Me.m_DefaultTestValue Is Nothing Then
                Me.m_DefaultTestValue = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. Members absent from the message stay Nothing, because field
        ''' initializers are not run for deserialized objects. Each of the four strings is therefore
        ''' set to String.Empty here, so receivers see empty strings rather than Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_HelpDescription Is Nothing Then
                Me.m_HelpDescription = String.Empty
            End If

            If Me.m_DefaultProductionValue Is Nothing Then
                Me.m_DefaultProductionValue = String.Empty
            End If

            If Me.m_DefaultTestValue Is Nothing Then
                Me.m_DefaultTestValue = String.Empty
            End If
        End Sub

    End Class


    ''' <summary>
    ''' One InterfaceSettingsOptions row, linked to a parent InterfaceSetting through
    ''' InterfaceSettingsId. Description is its only string field, so the three callbacks below
    ''' handle Description alone.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "InterfaceSettingsOptions", "", "interfacesettingsoptions_id")>
    Public Class InterfaceSettingsOptions
        Inherits InsObject

        'Properties in database not listed here (not mapped)
        'interfacesettingsname_id 
        'sort_order 
        'code 

        Sub New()

        End Sub

        '<Key: Single>
        <DataField("interfacesettingsoptions_id")>
        <DataMember(Name:="InterfaceSettingsOptionsId", EmitDefaultValue:=False)>
        Protected m_InterfaceSettingsOptionsId As Integer
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the InterfaceSettingsOptionsId field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property InterfaceSettingsOptionsId() As Integer
            Get
                Return Me.m_InterfaceSettingsOptionsId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceSettingsOptionsId, value, "InterfaceSettingsOptionsId", True)
            End Set
        End Property

        ''' <summary>
        ''' Carries the parent's InterfaceSettingsId, the column InterfaceSetting uses as its key. A
        ''' value of 0 is omitted on the wire and reads back as 0.
        ''' </summary>
        <DataField("interfacesettings_id")>
        <DataMember(Name:="InterfaceSettingsId", EmitDefaultValue:=False)>
        Protected m_InterfaceSettingsId As Integer
        ''' <summary>
        ''' Gets and sets the InterfaceSettingsId field
        ''' </summary>
        Public Property InterfaceSettingsId() As Integer
            Get
                Return Me.m_InterfaceSettingsId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceSettingsId, value, "InterfaceSettingsId", True)
            End Set
        End Property

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the Description field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Same 1/1/1800 default as in InterfaceSetting. The value is written on serialization, but
        ''' it is not restored on deserialization when the member is missing.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#
        ''' <summary>
        ''' Gets and sets the PCAddedDate field
        ''' </summary>
        Public Property PCAddedDate() As Date
            Get
                Return Me.m_PCAddedDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of Date)(Me.m_PCAddedDate, value, "PCAddedDate", False)
            End Set
        End Property

        <DataField("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date = #1/1/1800#
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets and sets the LastModifiedDate field
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property LastModifiedDate() As Date
            Get
                Return Me.m_LastModifiedDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of Date)(Me.m_LastModifiedDate, value, "LastModifiedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' Same blank-to-Nothing step as in InterfaceSetting, for Description only.
        ''' OnSerializedMethod below must put the value back afterwards.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores Description to String.Empty after writing. A whitespace-only value such as " "
        ''' therefore ends up as "" on this object.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Ensures a received option never exposes Nothing as its Description, even when the sender
        ''' left the member out.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
        End Sub
    End Class

End Namespace
