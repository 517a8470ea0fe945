' Holds one protection class lookup row: two integer ids and five text members. It is exchanged
' through data contract serialization. Every property setter goes through the inherited
' SetFieldValue instead of writing the field directly. The three serialization hooks null out
' blank strings before writing and restore String.Empty after writing and after reading. The
' integer ids need no hook, because a value of 0 is simply not emitted.
Option Strict On
Imports System.Runtime.Serialization

Namespace Objects.Policy
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<Serializable()> Public Class ProtectionClassLookup
    Inherits InsObject

#Region "Member Variables"


    ''' <summary>
    ''' With EmitDefaultValue:=False, an id of 0 is left out of the output and reads back as 0.
    ''' </summary>
    <DataMember(Name:="ProtectionClassLookup_id", EmitDefaultValue:=False)> _
    Protected m_ProtectionClassLookup_id As Integer

    <DataMember(Name:="Community", EmitDefaultValue:=False)> _
    Protected m_Community As String

    <DataMember(Name:="County", EmitDefaultValue:=False)> _
    Protected m_County As String

    <DataMember(Name:="PCC", EmitDefaultValue:=False)> _
    Protected m_PCC As String

    <DataMember(Name:="ProtectionClass_id", EmitDefaultValue:=False)> _
    Protected m_ProtectionClass_id As Integer

    <DataMember(Name:="BCEGC", EmitDefaultValue:=False)> _
    Protected m_BCEGC As String

    <DataMember(Name:="Footnotes", EmitDefaultValue:=False)> _
    Protected m_Footnotes As String

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Fields start at 0 or Nothing. The strings become String.Empty only after a serialization
    ''' hook runs.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region "Properties"


    ''' <summary>
    ''' Each setter passes the backing field, the new value and the property name to the inherited
    ''' SetFieldValue. A new property should follow the same pattern so it is handled like the
    ''' others.
    ''' </summary>
    Public Property ProtectionClassLookup_id() As Integer
        Get
            Return m_ProtectionClassLookup_id
        End Get
        Set
            SetFieldValue(m_ProtectionClassLookup_id, value, "ProtectionClassLookup_id")
        End Set
    End Property

    Public Property Community() As String
        Get
            Return m_Community
        End Get
        Set
            SetFieldValue(m_Community, value, "Community")
        End Set
    End Property

    Public Property County() As String
        Get
            Return m_County
        End Get
        Set
            SetFieldValue(m_County, value, "County")
        End Set
    End Property

    Public Property PCC() As String
        Get
            Return m_PCC
        End Get
        Set
            SetFieldValue(m_PCC, value, "PCC")
        End Set
    End Property

    Public Property ProtectionClass_id() As Integer
        Get
            Return m_ProtectionClass_id
        End Get
        Set
            SetFieldValue(m_ProtectionClass_id, value, "ProtectionClass_id")
        End Set
    End Property

    Public Property BCEGC() As String
        Get
            Return m_BCEGC
        End Get
        Set
            SetFieldValue(m_BCEGC, value, "BCEGC")
        End Set
    End Property

    Public Property Footnotes() As String
        Get
            Return m_Footnotes
        End Get
        Set
            SetFieldValue(m_Footnotes, value, "Footnotes")
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Empty or whitespace-only strings become Nothing, so they are not emitted. For example, a
    ''' County of " " is dropped and comes back as "" after either of the later hooks.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Community) Then m_Community = Nothing
        If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
        If String.IsNullOrWhiteSpace(m_PCC) Then m_PCC = Nothing
        If String.IsNullOrWhiteSpace(m_BCEGC) Then m_BCEGC = Nothing
        If String.IsNullOrWhiteSpace(m_Footnotes) Then m_Footnotes = Nothing
    End Sub

    ''' <summary>
    ''' Restores String.Empty on the live object after writing, so the values set to Nothing before
    ''' writing do not persist.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Community Is Nothing Then m_Community = String.Empty
        If m_County Is Nothing Then m_County = String.Empty
        If m_PCC Is Nothing Then m_PCC = String.Empty
        If m_BCEGC Is Nothing Then m_BCEGC = String.Empty
        If m_Footnotes Is Nothing Then m_Footnotes = String.Empty
    End Sub

    ''' <summary>
    ''' Omitted members arrive as Nothing, so they are set to String.Empty here. Keep this list
    ''' matched with the other two hooks.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
      Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        If m_Community Is Nothing Then m_Community = String.Empty
        If m_County Is Nothing Then m_County = String.Empty
        If m_PCC Is Nothing Then m_PCC = String.Empty
        If m_BCEGC Is Nothing Then m_BCEGC = String.Empty
        If m_Footnotes Is Nothing Then m_Footnotes = String.Empty

    End Sub
#End Region

End Class
End Namespace
