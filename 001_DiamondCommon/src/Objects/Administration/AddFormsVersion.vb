' Maps one row of the AddFormsVersion table to a serializable object. Each field carries both a
' DataField column name and a DataMember wire name. Each property reads its backing field directly
' and writes through an inherited helper, passing the property name. Three serialization hooks
' work on the same four string fields and four InsDateTime fields. Before serializing, blank
' strings become Nothing and empty dates are put into their nothing state; after serializing and
' after deserializing, both are turned back so callers see String.Empty and empty dates again.
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' The key array names addformsversion_id alone, so that column identifies a row, not
    ''' addforms_id or version_id. The DataMember names on the fields below define the serialized
    ''' form, so renaming a field is harmless but changing a Name value changes what is written and
    ''' read.
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "AddFormsVersion", "", New String() {"addformsversion_id"}), _
     DataFieldMissing("added_date", "pcadded_date")>
    Public Class AddFormsVersion
        Inherits InsObject

        ''' <summary>
        ''' Integer ids use EmitDefaultValue:=False, so a value of 0 is left out of serialized
        ''' output and reads back as 0 when deserialized.
        ''' </summary>
        <DataField("addforms_id"), _
        DataMember(Name:="AddFormsId", EmitDefaultValue:=False)> _
        Protected m_AddFormsId As Integer

        <DataField("addformsversion_id"), _
         DataMember(Name:="AddFormsVersionId", EmitDefaultValue:=False)> _
         Protected m_AddFormsVersionId As Integer

        <DataField("version_id"), _
        DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer

        ''' <summary>
        ''' The four InsDateTime fields are handled together by the three serialization hooks below.
        ''' A new date field needs a matching line in each hook to round-trip the same way.
        ''' </summary>
        <DataField("start_date"), _
      DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As InsDateTime 'we don't want to save empty string in database

        <DataField("end_date"), _
             DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As InsDateTime

        '12332 - Added Renewal Effective and Expiration Date 
        <DataField("ren_eff_date"), _
         DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)> _
         Private m_RenewalEffectiveDate As InsDateTime

        <DataField("ren_exp_date"), _
         DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)> _
         Private m_RenewalExpirationDate As InsDateTime

        ''' <summary>
        ''' String fields start as String.Empty, so a newly constructed object never returns Nothing
        ''' from these properties. A new string field should also be added to all three hooks.
        ''' </summary>
        <DataField("forms_object"), _
        DataMember(Name:="FormsObject", EmitDefaultValue:=False)> _
        Protected m_FormsObject As String = String.Empty 'currently this field contains script engine code

        <DataField("formsxmlfilename", True), _
      DataMember(Name:="FormsXMLFilename", EmitDefaultValue:=False)> _
      Protected m_FormsXMLFilename As String = String.Empty

        <DataField("forms_assemblyname"), _
         DataMember(Name:="FormsAssemblyname", EmitDefaultValue:=False)> _
         Protected m_FormsAssemblyName As String = String.Empty

        <DataField("forms_classname"), _
         DataMember(Name:="FormsClassName", EmitDefaultValue:=False)> _
         Protected m_FormsClassName As String = String.Empty

        Public Property AddFormsId() As Integer
            Get
                Return Me.m_AddFormsId
            End Get
            Set(ByVal Value As Integer)
                ' Calls SetFieldValue2 with the same arguments, where every other setter in the
                ' class calls SetFieldValue.
                SetFieldValue2(Me.m_AddFormsId, Value, "AddFormsId", True)
            End Set
        End Property

        ''' <summary>
        ''' The ID of a specific AddForms version 
        ''' </summary>
        Public Property AddFormsVersionId() As Integer
            Get
                Return Me.m_AddFormsVersionId
            End Get
            Set(ByVal Value As Integer)
                ' The setter passes the backing field and the property name to the inherited
                ' SetFieldValue instead of assigning the field, so writes go through InsObject;
                ' the getter reads the field directly.
                SetFieldValue(Me.m_AddFormsVersionId, Value, "AddFormsVersionId", True)
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_VersionId, Value, "VersionId", True)
            End Set
        End Property

        Public Property StartDate() As InsDateTime
            Get
                Return Me.m_StartDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Me.m_StartDate, Value, "StartDate", True)
            End Set
        End Property

        Public Property EndDate() As InsDateTime
            Get
                Return Me.m_EndDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Me.m_EndDate, Value, "EndDate", True)
            End Set
        End Property

        Public Property RenewalEffectiveDate() As InsDateTime
            Get
                Return Me.m_RenewalEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Me.m_RenewalEffectiveDate, Value, "RenewalEffectiveDate", True)
            End Set
        End Property

        Public Property RenewalExpirationDate() As InsDateTime
            Get
                Return Me.m_RenewalExpirationDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Me.m_RenewalExpirationDate, Value, "RenewalExpirationDate", True)
            End Set
        End Property

        Public Property FormsObject() As String
            Get
                Return Me.m_FormsObject
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FormsObject, Value, "FormsObject", True)
            End Set
        End Property

        Public Property FormsXMLFilename() As String
            Get
                Return Me.m_FormsXMLFilename
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FormsXMLFilename, Value, "FormsXMLFilename", True)
            End Set
        End Property

        Public Property FormsAssemblyName() As String
            Get
                Return Me.m_FormsAssemblyName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_FormsAssemblyName, Value, "FormsAssemblyName", True)
            End Set
        End Property

        Public Property FormsClassName() As String
            Get
                Return Me.m_FormsClassName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_FormsClassName, Value, "FormsClassName", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before serialization. Empty or whitespace-only strings become Nothing, so
        ''' EmitDefaultValue:=False drops them from the output. For example, m_FormsClassName = "  "
        ''' is nulled here and is not written at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FormsObject) Then m_FormsObject = Nothing
            If String.IsNullOrWhiteSpace(m_FormsXMLFilename) Then m_FormsXMLFilename = Nothing
            If String.IsNullOrWhiteSpace(m_FormsAssemblyName) Then m_FormsAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_FormsClassName) Then m_FormsClassName = Nothing

            ' Dates are tested with IsEmpty and changed with SetToNothing, altering each
            ' InsDateTime field's state where it is rather than comparing it with Nothing.
            If m_StartDate.IsEmpty Then m_StartDate.SetToNothing()
            If m_EndDate.IsEmpty Then m_EndDate.SetToNothing()
            If m_RenewalEffectiveDate.IsEmpty Then m_RenewalEffectiveDate.SetToNothing()
            If m_RenewalExpirationDate.IsEmpty Then m_RenewalExpirationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after serialization and undoes OnSerializing on the live object. It restores
        ''' String.Empty, not the original text, so a whitespace-only value such as "  " comes back
        ''' as String.Empty after any serialization.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_FormsObject Is Nothing Then m_FormsObject = String.Empty
            If m_FormsXMLFilename Is Nothing Then m_FormsXMLFilename = String.Empty
            If m_FormsAssemblyName Is Nothing Then m_FormsAssemblyName = String.Empty
            If m_FormsClassName Is Nothing Then m_FormsClassName = String.Empty

            If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
            If m_RenewalEffectiveDate.IsNothing Then m_RenewalEffectiveDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Deserialization does not run the constructor or field initializers, so a member absent
        ''' from the input leaves its string field Nothing. This resets those strings to
        ''' String.Empty, matching the initializers, and turns dates in the nothing state back to
        ''' empty.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_FormsObject Is Nothing Then m_FormsObject = String.Empty
            If m_FormsXMLFilename Is Nothing Then m_FormsXMLFilename = String.Empty
            If m_FormsAssemblyName Is Nothing Then m_FormsAssemblyName = String.Empty
            If m_FormsClassName Is Nothing Then m_FormsClassName = String.Empty

            If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
            If m_RenewalEffectiveDate.IsNothing Then m_RenewalEffectiveDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty()
        End Sub
    End Class


End Namespace
