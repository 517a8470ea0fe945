' Holds two Entity types that map rows of the ClaimPersonnel and ClaimPersonnelOffice tables and
' serialize as data contracts whose names are prefixed with Administration. In both types, getters
' return the protected fields and setters hand the field, the value, a name string and True to
' SetFieldValue. ClaimPersonnel also has serialization hooks. Before output, its blank text fields
' become Nothing so that they are omitted. After output, and after input, Nothing becomes empty
' text again. ClaimPersonnelOffice holds only integers and a flag, so it has no hooks, and its
' zero ids and False flag are simply not written.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Extensions
Imports Diamond.Common.Objects

Namespace Objects.Administration
    ''' <summary>
    ''' The contract name AdministrationClaimPersonnel and the namespace are what serialized data is
    ''' matched against, so changing either stops data written under the old pair from being read
    ''' into this type.
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AdministrationClaimPersonnel")>
    <DataTable("Connection_Company", "ClaimPersonnel", "", "claimpersonnel_id")>
    <DataFieldMissing("")>
    Public Class ClaimPersonnel
        Inherits Entity

#Region " Fields "

        ''' <summary>
        ''' This is the key column named in the DataTable attribute, and a zero value is omitted
        ''' from the output since EmitDefaultValue is False.
        ''' </summary>
        <DataField("claimpersonnel_id")>
        <DataMember([Name]:="ClaimpersonnelID", EmitDefaultValue:=False)>
        Protected m_ClaimpersonnelID As Integer

        <DataField("initials")>
        <DataMember([Name]:="Initials", EmitDefaultValue:=False)>
        Protected m_Initials As String

        ''' <summary>
        ''' This field, like the type and office description fields, passes True as a second
        ''' DataField argument, while plain columns such as dscr and display_name do not.
        ''' </summary>
        <DataField("claimpersonneldscr", True)>
        <DataMember([Name]:="ClaimpersonnelDscr", EmitDefaultValue:=False)>
        Protected m_ClaimpersonnelDscr As String

        ''' <summary>
        ''' A False value is not written, and when the member is missing on reading, the field is
        ''' left at False.
        ''' </summary>
        <DataField("enabled")>
        <DataMember([Name]:="Enabled", EmitDefaultValue:=False)>
        Protected m_Enabled As Boolean

        <DataField("claimpersonneltype_id")>
        <DataMember([Name]:="ClaimpersonneltypeID", EmitDefaultValue:=False)>
        Protected m_ClaimpersonneltypeID As Integer

        <DataField("claimpersonneltypedscr", True)>
        <DataMember([Name]:="ClaimpersonneltypeDscr", EmitDefaultValue:=False)>
        Protected m_ClaimpersonneltypeDscr As String

        <DataField("claimadjustertype_id")>
        <DataMember([Name]:="ClaimadjustertypeID", EmitDefaultValue:=False)>
        Protected m_ClaimadjustertypeID As Integer

        <DataField("claimoffice_id")>
        <DataMember([Name]:="ClaimofficeID", EmitDefaultValue:=False)>
        Protected m_ClaimofficeID As Integer

        <DataField("claimofficedscr", True)>
        <DataMember([Name]:="ClaimofficeDscr", EmitDefaultValue:=False)>
        Protected m_ClaimofficeDscr As String

        ''' <summary>
        ''' The column display_name is exposed under the plural member name DisplayNames, and
        ''' serialized data uses that plural name.
        ''' </summary>
        <DataField("display_name")>
        <DataMember([Name]:="DisplayNames", EmitDefaultValue:=False)>
        Protected m_DisplayNames As String

        ''' <summary>
        ''' Holds the dscr column, which is separate from claimpersonneldscr, and takes part in the
        ''' same blank-text handling as the other strings.
        ''' </summary>
        <DataField("dscr")>
        <DataMember([Name]:="Dscr", EmitDefaultValue:=False)>
        Protected m_Dscr As String

        ''' <summary>
        ''' Being an integer, this gets no hook handling, and zero is simply not written.
        ''' </summary>
        <DataField("users_id")>
        <DataMember([Name]:="UsersID", EmitDefaultValue:=False)>
        Protected m_UsersID As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' Each setter below passes SetFieldValue the same name that its field uses as a
        ''' DataMember, so the two names must be kept in step when renaming.
        ''' </summary>
        Public Property ClaimpersonnelID As Integer
            Get
                Return m_ClaimpersonnelID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimpersonnelID, value, "ClaimpersonnelID", True)
            End Set
        End Property

        Public Property Initials As String
            Get
                Return m_Initials
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Initials, value, "Initials", True)
            End Set
        End Property

        Public Property ClaimpersonnelDscr As String
            Get
                Return m_ClaimpersonnelDscr
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ClaimpersonnelDscr, value, "ClaimpersonnelDscr", True)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_Enabled, value, "Enabled", True)
            End Set
        End Property

        Public Property ClaimpersonneltypeID As Integer
            Get
                Return m_ClaimpersonneltypeID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimpersonneltypeID, value, "ClaimpersonneltypeID", True)
            End Set
        End Property

        Public Property ClaimpersonneltypeDscr As String
            Get
                Return m_ClaimpersonneltypeDscr
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ClaimpersonneltypeDscr, value, "ClaimpersonneltypeDscr", True)
            End Set
        End Property

        Public Property ClaimadjustertypeID As Integer
            Get
                Return m_ClaimadjustertypeID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimadjustertypeID, value, "ClaimadjustertypeID", True)
            End Set
        End Property

        Public Property ClaimofficeID As Integer
            Get
                Return m_ClaimofficeID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimofficeID, value, "ClaimofficeID", True)
            End Set
        End Property

        Public Property ClaimofficeDscr As String
            Get
                Return m_ClaimofficeDscr
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ClaimofficeDscr, value, "ClaimofficeDscr", True)
            End Set
        End Property

        Public Property DisplayNames As String
            Get
                Return m_DisplayNames
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_DisplayNames, value, "DisplayNames", True)
            End Set
        End Property

        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Dscr, value, "Dscr", True)
            End Set
        End Property

        Public Property UsersID As Integer
            Get
                Return m_UsersID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_UsersID, value, "UsersID", True)
            End Set
        End Property

#End Region

#Region " Deserialization Event Handlers "

        ''' <summary>
        ''' Called before the serializer reads the fields: each text field that is Nothing, empty or
        ''' only whitespace is set to Nothing so that it is left out, for example an Initials value
        ''' of " " is not written at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Initials) Then Me.m_Initials = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ClaimpersonnelDscr) Then Me.m_ClaimpersonnelDscr = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ClaimpersonneltypeDscr) Then Me.m_ClaimpersonneltypeDscr = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ClaimofficeDscr) Then Me.m_ClaimofficeDscr = Nothing
            ' The six strings handled here are all the text fields of the class, so a new string
            ' field needs lines in all three hooks.
            If String.IsNullOrWhiteSpace(Me.m_DisplayNames) Then Me.m_DisplayNames = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Dscr) Then Me.m_Dscr = Nothing

        End Sub

        ''' <summary>
        ''' Called once writing ends, this turns every Nothing text field back into empty text so
        ''' that the object does not keep Nothing after serializing, though whitespace is not
        ''' restored and stays as "".
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Initials Is Nothing Then m_Initials = String.Empty
            If m_ClaimpersonnelDscr Is Nothing Then m_ClaimpersonnelDscr = String.Empty
            If m_ClaimpersonneltypeDscr Is Nothing Then m_ClaimpersonneltypeDscr = String.Empty
            If m_ClaimofficeDscr Is Nothing Then m_ClaimofficeDscr = String.Empty
            If m_DisplayNames Is Nothing Then m_DisplayNames = String.Empty
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' The serializer leaves members missing from the input as Nothing, and blank values were
        ''' omitted on output, so this sets them to empty text and a round trip of "" gives ""
        ''' rather than Nothing.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Initials Is Nothing Then m_Initials = String.Empty
            If m_ClaimpersonnelDscr Is Nothing Then m_ClaimpersonnelDscr = String.Empty
            If m_ClaimpersonneltypeDscr Is Nothing Then m_ClaimpersonneltypeDscr = String.Empty
            If m_ClaimofficeDscr Is Nothing Then m_ClaimofficeDscr = String.Empty
            If m_DisplayNames Is Nothing Then m_DisplayNames = String.Empty
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Carries the claimpersonnel_id, claimoffice_id and claimadjustertype_id columns of one
    ''' ClaimPersonnelOffice row plus its enabled flag, and it has no text fields, so none of the
    ''' blank-to-Nothing handling of ClaimPersonnel applies.
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AdministrationClaimPersonnelOffice")>
    <DataTable("Connection_Company", "ClaimPersonnelOffice", "", "claimpersonneloffice_id")>
    <DataFieldMissing("")>
    Public Class ClaimPersonnelOffice
        Inherits Entity

#Region " Fields "

        ''' <summary>
        ''' Zero ids are omitted from the output and read back as zero, so after a round trip a
        ''' missing member and a zero value look the same.
        ''' </summary>
        <DataField("claimpersonneloffice_id")>
        <DataMember([Name]:="ClaimpersonnelofficeID", EmitDefaultValue:=False)>
        Protected m_ClaimpersonnelofficeID As Integer

        <DataField("claimpersonnel_id")>
        <DataMember([Name]:="ClaimpersonnelID", EmitDefaultValue:=False)>
        Protected m_ClaimpersonnelID As Integer

        <DataField("claimoffice_id")>
        <DataMember([Name]:="ClaimofficeID", EmitDefaultValue:=False)>
        Protected m_ClaimofficeID As Integer

        <DataField("claimadjustertype_id")>
        <DataMember([Name]:="ClaimadjustertypeID", EmitDefaultValue:=False)>
        Protected m_ClaimadjustertypeID As Integer

        ''' <summary>
        ''' A False flag is not written, and a missing one reads back as False.
        ''' </summary>
        <DataField("enabled")>
        <DataMember([Name]:="Enabled", EmitDefaultValue:=False)>
        Protected m_Enabled As Boolean

#End Region

#Region " Properties "

        ''' <summary>
        ''' As in ClaimPersonnel, each setter passes SetFieldValue the same name that its field uses
        ''' as a DataMember.
        ''' </summary>
        Public Property ClaimpersonnelofficeID As Integer
            Get
                Return m_ClaimpersonnelofficeID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimpersonnelofficeID, value, "ClaimpersonnelofficeID", True)
            End Set
        End Property

        Public Property ClaimpersonnelID As Integer
            Get
                Return m_ClaimpersonnelID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimpersonnelID, value, "ClaimpersonnelID", True)
            End Set
        End Property

        Public Property ClaimofficeID As Integer
            Get
                Return m_ClaimofficeID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimofficeID, value, "ClaimofficeID", True)
            End Set
        End Property

        Public Property ClaimadjustertypeID As Integer
            Get
                Return m_ClaimadjustertypeID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimadjustertypeID, value, "ClaimadjustertypeID", True)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_Enabled, value, "Enabled", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
