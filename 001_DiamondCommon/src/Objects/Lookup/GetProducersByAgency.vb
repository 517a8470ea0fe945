' Holds a producer record narrowed to an agency: the agency producer id, the agency id, a display
' name, a code and a Boolean status, exchanged as a data contract. Setters go through the
' inherited SetFieldValue with the property name. Before writing, the callbacks null blank strings
' so that EmitDefaultValue:=False omits them, and they reset Nothing to String.Empty after writing
' and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Lookup
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), IdField()> _
    Public Class GetProducersByAgency
        Inherits InsObject

        ''' <summary>
        ''' Zero ids and a False Status are omitted on write because of EmitDefaultValue:=False and
        ''' come back as the type defaults, so they round-trip unchanged.
        ''' </summary>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> Private m_AgencyProducerId As Int32
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Int32
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Private m_DisplayName As String
        <DataMember(Name:="Code", EmitDefaultValue:=False)> Private m_Code As String
        <DataMember(Name:="Status", EmitDefaultValue:=False)> Private m_Status As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property AgencyProducerId() As Int32
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AgencyProducerId, Value, "AgencyProducerId", True)
            End Set
        End Property

        Public Property AgencyId() As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DisplayName, Value, "DisplayName", True)
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Code, Value, "Code", True)
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Status, Value, "Status", True)
            End Set
        End Property

        ''' <summary>
        ''' A whitespace-only Code such as " " is nulled here and becomes String.Empty after the
        ''' write, so the original spaces are lost.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DisplayName) Then
                m_DisplayName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Code) Then
                m_Code = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Missing DisplayName or Code elements in the input leave the fields Nothing; they are set
        ''' to String.Empty here so that readers of a deserialized object get empty strings.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
        End Sub

    End Class

End Namespace
