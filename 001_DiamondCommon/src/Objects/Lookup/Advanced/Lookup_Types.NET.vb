' Two small lookup objects, LookupType and Status, each holding a few mapped values behind
' properties that set their fields through SetFieldValue. Both follow one serialization pattern:
' blank text is set to Nothing just before writing so EmitDefaultValue:=False omits it, then
' restored as an empty string after writing and after reading.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Lookup.Advanced
    ''' <summary>
    ''' Marked with IdField and derived from InsObject, with no DataTable attribute, unlike the
    ''' table objects that derive from InsTableObject.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <IdField()>
    <Serializable()>
    Public Class LookupType
        Inherits InsObject

#Region " Fields "

        <DataField("criteria")>
        <DataMember(Name:="Criteria", EmitDefaultValue:=False)>
        Protected m_Criteria As String

        <DataField("description")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' An Integer, so with EmitDefaultValue off a GroupNum of 0 is left out of the payload and
        ''' reads back as 0.
        ''' </summary>
        <DataField("groupnum")>
        <DataMember(Name:="GroupNum", EmitDefaultValue:=False)>
        Protected m_GroupNum As Integer

#End Region ' Fields

#Region " Public Properties "

        Public Property Criteria As String
            Get
                Return m_Criteria
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_Criteria, Value, "Criteria", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property GroupNum As Integer
            Get
                Return m_GroupNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_GroupNum, value, "GroupNum", True)
            End Set
        End Property

#End Region ' Public Properties

#Region " Serialization Callbacks "

        ''' <summary>
        ''' Whitespace-only Criteria or Description is cleared here, so after a serialization pass
        ''' it holds an empty string rather than its original spaces.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Criteria)) Then
                m_Criteria = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Description)) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_Criteria Is Nothing) Then
                m_Criteria = String.Empty
            End If
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members absent from the payload come back as Nothing; this turns them into empty
        ''' strings, so both getters return non-Nothing text after a read.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_Criteria Is Nothing) Then
                m_Criteria = String.Empty
            End If
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
        End Sub

#End Region ' Serialization Callbacks

    End Class

    ''' <summary>
    ''' Holds a status id and its description; a StatusId of 0 is omitted when serialized, as with
    ''' any Integer default.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <IdField()>
    <Serializable()>
    Public Class Status
        Inherits InsObject

#Region " Fields " 

        <DataField("status_id")>
        <DataMember(Name:="StatusId", EmitDefaultValue:=False)>
        Protected m_StatusId As Integer

        <DataField("description")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

#End Region ' Fields

#Region " Public Properties "

        Public Property StatusId As Integer
            Get
                Return m_StatusId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_StatusId, Value, "StatusId", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property 

#End Region ' Public Properties 

#Region " Serialization Callbacks "

        ''' <summary>
        ''' Only Description needs the blank-to-Nothing step, because StatusId is numeric.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Description)) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Makes sure Description is never Nothing after reading, even when the payload left it
        ''' out.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
        End Sub

#End Region ' Serialization Callbacks

    End Class
End Namespace
