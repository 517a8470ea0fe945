' Carries the keys, level numbers, effective and expiration date strings and a
' client-communication filter flag that describe which notes to load, as a serializable data
' contract derived from InsObject. Every property setter goes through the inherited SetFieldValue
' with its own member name, while the getters read the backing fields directly. The three
' serialization hooks work around each write and read: blank dates are set to Nothing just before
' output so they are left out, then set back to empty strings afterward, and a read likewise turns
' missing dates into empty strings.
Imports System
Imports System.Runtime.CompilerServices

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Utilities
Imports Diamond.Common.Services.Messages.EntityServiceMessages
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Billing


Namespace Objects.Notes
'===============================================================================
'
'  Class: LoadNoteStruct
'
'
'===============================================================================

<Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class LoadNoteStruct
    Inherits InsObject

#Region " Data Fields "
    ''' <summary>
    ''' With EmitDefaultValue set to False, an integer key of 0 or a False flag is left out of the
    ''' serialized output, and the reader then sees the field's default, so 0 and "not set" look the
    ''' same on the wire.
    ''' </summary>
    <DataMember(Name:="Key04", EmitDefaultValue:=False)> _
    Protected m_Key04 As Integer
    <DataMember(Name:="CreateKey", EmitDefaultValue:=False)> _
    Protected m_CreateKey As Integer
    <DataMember(Name:="Key03", EmitDefaultValue:=False)> _
    Protected m_Key03 As Integer
    <DataMember(Name:="AttachLevelId", EmitDefaultValue:=False)> _
    Protected m_AttachLevelId As Integer
    <DataMember(Name:="DisplayLevel", EmitDefaultValue:=False)> _
    Protected m_DisplayLevel As Integer
    ''' <summary>
    ''' Dates are held as strings, not DateTime values; an empty or whitespace value is treated as
    ''' absent by the serialization hooks below.
    ''' </summary>
    <DataMember(Name:="ExpDate", EmitDefaultValue:=False)> _
    Protected m_ExpDate As String
    <DataMember(Name:="EffDate", EmitDefaultValue:=False)> _
    Protected m_EffDate As String
    <DataMember(Name:="Key02", EmitDefaultValue:=False)> _
    Protected m_Key02 As Integer
    <DataMember(Name:="Key01", EmitDefaultValue:=False)> _
    Protected m_Key01 As Integer
    <DataMember(Name:="IncludeClientCommunicationNotesOnly", EmitDefaultValue:=False)> _
    Protected m_IncludeClientCommunicationNotesOnly As Boolean

#End Region

#Region " Public Methods "
    ''' <summary>
    ''' Nothing is initialized here, so ExpDate and EffDate stay Nothing on a new instance until one
    ''' of the serialization hooks runs.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region " Interface "

    Public Property Key04() As Integer
        Get
            Return m_Key04
        End Get
        Set(ByVal value As Integer)
            ' The literal passed to SetFieldValue is the property's name; keep it in step if a
            ' property is renamed.
            SetFieldValue(m_Key04, value, "Key04", True)
        End Set
    End Property

    Public Property CreateKey() As Integer
        Get
            Return m_CreateKey
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CreateKey, value, "CreateKey", True)
        End Set
    End Property

    Public Property Key03() As Integer
        Get
            Return m_Key03
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Key03, value, "Key03", True)
        End Set
    End Property

    Public Property AttachLevelId() As Integer
        Get
            Return m_AttachLevelId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AttachLevelId, value, "AttachLevelId", True)
        End Set
    End Property

    Public Property DisplayLevel() As Integer
        Get
            Return m_DisplayLevel
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_DisplayLevel, value, "DisplayLevel", True)
        End Set
    End Property

    Public Property ExpDate() As String
        Get
            Return m_ExpDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ExpDate, value, "ExpDate", True)
        End Set
    End Property

    Public Property EffDate() As String
        Get
            Return m_EffDate
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_EffDate, value, "EffDate", True)
        End Set
    End Property

    Public Property Key02() As Integer
        Get
            Return m_Key02
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Key02, value, "Key02", True)
        End Set
    End Property

    Public Property Key01() As Integer
        Get
            Return m_Key01
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Key01, value, "Key01", True)
        End Set
    End Property

    Public Property IncludeClientCommunicationNotesOnly() As Boolean
        Get
            Return m_IncludeClientCommunicationNotesOnly
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_IncludeClientCommunicationNotesOnly, value, "IncludeClientCommunicationNotesOnly", True)
        End Set
    End Property

#End Region

#Region " OnSerializing/d/Deserialized "
    ''' <summary>
    ''' This method is called prior to this object being serialized.
    ''' </summary>
    ''' <param name="context">streaming context</param>
    <System.Runtime.Serialization.OnSerializing() _
    > _
    Friend Shadows Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Turning blank strings into Nothing lets EmitDefaultValue:=False drop them; for example
        ' an EffDate of "  " is omitted from the output rather than written as spaces.
        If String.IsNullOrWhiteSpace(m_ExpDate) Then m_ExpDate = Nothing
        If String.IsNullOrWhiteSpace(m_EffDate) Then m_EffDate = Nothing
    End Sub

    ''' <summary>
    ''' This method is called after this object has been serialized.
    ''' </summary>
    ''' <param name="context">streaming context</param>
    <System.Runtime.Serialization.OnSerialized() _
    > _
    Friend Shadows Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Runs once writing is done so the live object goes back to holding empty strings; the "
        ' " EffDate from above now reads as "" rather than its original spaces.
        If m_ExpDate Is Nothing Then m_ExpDate = String.Empty
        If m_EffDate Is Nothing Then m_EffDate = String.Empty
    End Sub

    ''' <summary>
    ''' This method is called after this object has been deserialized.
    ''' </summary>
    ''' <param name="context">streaming context</param>
    <System.Runtime.Serialization.OnDeserialized() _
    > _
    Friend Shadows Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' A date left out by the writer arrives as Nothing, so it is replaced by an empty string
        ' and callers can compare or trim it without a null check.
        If m_ExpDate Is Nothing Then m_ExpDate = String.Empty
        If m_EffDate Is Nothing Then m_EffDate = String.Empty
    End Sub

#End Region

End Class
End Namespace
