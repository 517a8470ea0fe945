' Holds seventeen text values describing a report subject, each kept in a private field that
' starts as an empty string and is exposed through a property whose setter goes through the
' inherited SetFieldValue. The fields themselves, not the properties, are the data contract
' members, and EmitDefaultValue False means a field that is Nothing is left out of the serialized
' output. Three serialization callbacks share these fields in order. Before writing, blank or
' whitespace-only values are set to Nothing so they are omitted. After writing, and again after
' reading, any Nothing field is reset to an empty string.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.NCF
    ''' <summary>
    ''' The contract namespace and member names form the wire format, so changing either breaks
    ''' exchange with data or peers that use the current values.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")>
    Public Class SubjectInformation
        Inherits InsObject

        ''' <summary>
        ''' Field initializers run when the object is built here. A data contract serializer creates
        ''' instances without calling this constructor, which is why the deserialized callback below
        ''' restores empty strings.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The serializer reads and writes this private field directly, bypassing SetFieldValue.
        ''' The element name comes from Name, so renaming the field or property leaves the wire name
        ''' as "SubName".
        ''' </summary>
        <DataMember(Name:="SubName", EmitDefaultValue:=False)> Private m_SubName As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report SubName
        ''' </summary>
        Public Property SubName() As String
            Get
                Return m_SubName
            End Get
            Set(value As String)
                ' The new value is handed to SetFieldValue rather than assigned here, so the
                ' stored value changes only through that base method. The "SubName" string is
                ' matched to nothing by the compiler, so it must be edited by hand if the property
                ' is renamed.
                Me.SetFieldValue(Of String)(Me.m_SubName, value, "SubName", True)
            End Set
        End Property

        <DataMember(Name:="AName", EmitDefaultValue:=False)> Private m_AName As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report AName
        ''' </summary>
        Public Property AName() As String
            Get
                Return m_AName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_AName, value, "AName", True)
            End Set
        End Property

        <DataMember(Name:="SubAddress", EmitDefaultValue:=False)> Private m_SubAddress As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report subject Address
        ''' </summary>
        Public Property SubAddress() As String
            Get
                Return m_SubAddress
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_SubAddress, value, "SubAddress", True)
            End Set
        End Property
        <DataMember(Name:="FromAddress", EmitDefaultValue:=False)> Private m_FromAddress As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report FromAddress
        ''' </summary>
        Public Property FromAddress() As String
            Get
                Return m_FromAddress
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_FromAddress, value, "FromAddress", True)
            End Set
        End Property

        <DataMember(Name:="FromAddress1", EmitDefaultValue:=False)> Private m_FromAddress1 As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report FromAddress1
        ''' </summary>
        Public Property FromAddress1() As String
            Get
                Return m_FromAddress1
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_FromAddress1, value, "FromAddress1", True)
            End Set
        End Property

        ''' <summary>
        ''' Dates are held as plain strings with no parsing or format check, so any text a caller
        ''' sets is stored and serialized unchanged.
        ''' </summary>
        <DataMember(Name:="DOB", EmitDefaultValue:=False)> Private m_DOB As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report DOB
        ''' </summary>
        Public Property DOB() As String
            Get
                Return m_DOB
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_DOB, value, "DOB", True)
            End Set
        End Property

        <DataMember(Name:="Department", EmitDefaultValue:=False)> Private m_Department As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report Department
        ''' </summary>
        Public Property Department() As String
            Get
                Return m_Department
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Department, value, "Department", True)
            End Set
        End Property

        <DataMember(Name:="General", EmitDefaultValue:=False)> Private m_General As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report General
        ''' </summary>
        Public Property General() As String
            Get
                Return m_General
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_General, value, "General", True)
            End Set
        End Property

        <DataMember(Name:="SubSSN", EmitDefaultValue:=False)> Private m_SubSSN As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report SubSSN
        ''' </summary>
        Public Property SubSSN() As String
            Get
                Return m_SubSSN
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_SubSSN, value, "SubSSN", True)
            End Set
        End Property
        ''' <summary>
        ''' The three Since and Rptdate pairs are separate members rather than a collection. A
        ''' fourth pair would need its own field, property and a line in each of the three callbacks
        ''' below.
        ''' </summary>
        <DataMember(Name:="Since1", EmitDefaultValue:=False)> Private m_Since1 As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report Since1
        ''' </summary>
        Public Property Since1() As String
            Get
                Return m_Since1
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Since1, value, "Since1", True)
            End Set
        End Property

        <DataMember(Name:="Rptdate1", EmitDefaultValue:=False)> Private m_Rptdate1 As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report Rptdate1
        ''' </summary>
        Public Property Rptdate1() As String
            Get
                Return m_Rptdate1
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Rptdate1, value, "Rptdate1", True)
            End Set
        End Property

        <DataMember(Name:="Since2", EmitDefaultValue:=False)> Private m_Since2 As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report Since2
        ''' </summary>
        Public Property Since2() As String
            Get
                Return m_Since2
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Since2, value, "Since2", True)
            End Set
        End Property

        <DataMember(Name:="Rptdate2", EmitDefaultValue:=False)> Private m_Rptdate2 As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report Rptdate2
        ''' </summary>
        Public Property Rptdate2() As String
            Get
                Return m_Rptdate2
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Rptdate2, value, "Rptdate2", True)
            End Set
        End Property

        <DataMember(Name:="Since3", EmitDefaultValue:=False)> Private m_Since3 As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report Since3
        ''' </summary>
        Public Property Since3() As String
            Get
                Return m_Since3
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Since3, value, "Since3", True)
            End Set
        End Property

        <DataMember(Name:="Rptdate3", EmitDefaultValue:=False)> Private m_Rptdate3 As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report Rptdate3
        ''' </summary>
        Public Property Rptdate3() As String
            Get
                Return m_Rptdate3
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Rptdate3, value, "Rptdate3", True)
            End Set
        End Property

        <DataMember(Name:="MaritalStatus", EmitDefaultValue:=False)> Private m_MaritalStatus As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report MaritalStatus
        ''' </summary>
        Public Property MaritalStatus() As String
            Get
                Return m_MaritalStatus
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_MaritalStatus, value, "MaritalStatus", True)
            End Set
        End Property

        <DataMember(Name:="Dod", EmitDefaultValue:=False)> Private m_Dod As String = String.Empty
        ''' <summary>
        ''' Gets or sets the Report Dod
        ''' </summary>
        Public Property Dod() As String
            Get
                Return m_Dod
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Dod, value, "Dod", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs before the fields are written and changes the live object, so properties read
        ''' during serialization return Nothing for blank fields. For example, SubName "   " passes
        ''' IsNullOrWhiteSpace, becomes Nothing and is then omitted because of EmitDefaultValue
        ''' False. A value such as " x " is not whitespace-only and is written untrimmed.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each line touches one field only, so the order of these checks has no effect. A
            ' field missing from this list would be written even when blank.
            If String.IsNullOrWhiteSpace(Me.m_SubName) Then Me.m_SubName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AName) Then Me.m_AName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_SubAddress) Then Me.m_SubAddress = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FromAddress) Then Me.m_FromAddress = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FromAddress1) Then Me.m_FromAddress1 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DOB) Then Me.m_DOB = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Department) Then Me.m_Department = Nothing
            If String.IsNullOrWhiteSpace(Me.m_General) Then Me.m_General = Nothing
            If String.IsNullOrWhiteSpace(Me.m_SubSSN) Then Me.m_SubSSN = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Since1) Then Me.m_Since1 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Rptdate1) Then Me.m_Rptdate1 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Since2) Then Me.m_Since2 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Rptdate2) Then Me.m_Rptdate2 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Since3) Then Me.m_Since3 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Rptdate3) Then Me.m_Rptdate3 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_MaritalStatus) Then Me.m_MaritalStatus = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Dod) Then Me.m_Dod = Nothing
        End Sub
        ''' <summary>
        ''' Undoes the nulling done before serialization so callers never see Nothing from these
        ''' properties once writing ends. The original text is not restored. A whitespace-only value
        ''' such as "   " comes back as an empty string, so serializing an object can change its
        ''' in-memory state.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' A field that was Nothing for any reason, not only one nulled above, is also turned
            ' into an empty string here.
            If Me.m_SubName Is Nothing Then Me.m_SubName = String.Empty
            If Me.m_AName Is Nothing Then Me.m_AName = String.Empty
            If Me.m_SubAddress Is Nothing Then Me.m_SubAddress = String.Empty
            If Me.m_FromAddress Is Nothing Then Me.m_FromAddress = String.Empty
            If Me.m_FromAddress1 Is Nothing Then Me.m_FromAddress1 = String.Empty
            If Me.m_DOB Is Nothing Then Me.m_DOB = String.Empty
            If Me.m_Department Is Nothing Then Me.m_Department = String.Empty
            If Me.m_General Is Nothing Then Me.m_General = String.Empty
            If Me.m_SubSSN Is Nothing Then Me.m_SubSSN = String.Empty
            If Me.m_Since1 Is Nothing Then Me.m_Since1 = String.Empty
            If Me.m_Rptdate1 Is Nothing Then Me.m_Rptdate1 = String.Empty
            If Me.m_Since2 Is Nothing Then Me.m_Since2 = String.Empty
            If Me.m_Rptdate2 Is Nothing Then Me.m_Rptdate2 = String.Empty
            If Me.m_Since3 Is Nothing Then Me.m_Since3 = String.Empty
            If Me.m_Rptdate3 Is Nothing Then Me.m_Rptdate3 = String.Empty
            If Me.m_MaritalStatus Is Nothing Then Me.m_MaritalStatus = String.Empty
            If Me.m_Dod Is Nothing Then Me.m_Dod = String.Empty
        End Sub

        ''' <summary>
        ''' Elements omitted when the data was written leave their fields as Nothing on reading,
        ''' because field initializers did not run. This pass gives every field the same
        ''' empty-string default a new instance has. For example, data with only DOB set yields DOB
        ''' with its value and the other sixteen properties as empty strings.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Values read from the data are kept exactly as written, including surrounding
            ' whitespace. Only Nothing is replaced.
            If Me.m_SubName Is Nothing Then Me.m_SubName = String.Empty
            If Me.m_AName Is Nothing Then Me.m_AName = String.Empty
            If Me.m_SubAddress Is Nothing Then Me.m_SubAddress = String.Empty
            If Me.m_FromAddress Is Nothing Then Me.m_FromAddress = String.Empty
            If Me.m_FromAddress1 Is Nothing Then Me.m_FromAddress1 = String.Empty
            If Me.m_DOB Is Nothing Then Me.m_DOB = String.Empty
            If Me.m_Department Is Nothing Then Me.m_Department = String.Empty
            If Me.m_General Is Nothing Then Me.m_General = String.Empty
            If Me.m_SubSSN Is Nothing Then Me.m_SubSSN = String.Empty
            If Me.m_Since1 Is Nothing Then Me.m_Since1 = String.Empty
            If Me.m_Rptdate1 Is Nothing Then Me.m_Rptdate1 = String.Empty
            If Me.m_Since2 Is Nothing Then Me.m_Since2 = String.Empty
            If Me.m_Rptdate2 Is Nothing Then Me.m_Rptdate2 = String.Empty
            If Me.m_Since3 Is Nothing Then Me.m_Since3 = String.Empty
            If Me.m_Rptdate3 Is Nothing Then Me.m_Rptdate3 = String.Empty
            If Me.m_MaritalStatus Is Nothing Then Me.m_MaritalStatus = String.Empty
            ' Any field added to the class must also appear in this list and in the two lists
            ' above, or it can read back as Nothing after deserialization.
            If Me.m_Dod Is Nothing Then Me.m_Dod = String.Empty
        End Sub

    End Class
End Namespace
