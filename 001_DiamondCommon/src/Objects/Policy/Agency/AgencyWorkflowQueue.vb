' Links an agency to a workflow queue, carrying the queue id and name and the queue type id and
' name. Members have DataMember tags only, and the class carries IdField instead of DataTable or
' DataField attributes. Setters write through the inherited SetFieldValue. The two name strings
' are set to Nothing when blank just before writing so they are omitted, then set back to
' String.Empty after writing and after reading.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes


Namespace Objects.Policy.Agency

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
        IdField(), Serializable()> _
        Public Class AgencyWorkflowQueue
        Inherits InsObject

        ' Data fields
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        <DataMember(Name:="QueueId", EmitDefaultValue:=False)> _
        Protected m_QueueId As Integer

        ''' <summary>
        ''' QueueName has no initializer, so a new instance holds Nothing here until it is set or
        ''' serialized.
        ''' </summary>
        <DataMember(Name:="QueueName", EmitDefaultValue:=False)> _
        Protected m_QueueName As String

        <DataMember(Name:="QueueTypeId", EmitDefaultValue:=False)> _
        Protected m_QueueTypeId As Integer

        <DataMember(Name:="QueueTypeName", EmitDefaultValue:=False)> _
        Protected m_QueueTypeName As String


        ' Public accessors
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                ' The property name is passed as a literal string, so a rename must update it by
                ' hand.
                Me.SetFieldValue(Of Integer)(m_AgencyId, Value, "AgencyId")
            End Set
        End Property
        Public Property QueueId() As Integer
            Get
                Return m_QueueId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_QueueId, Value, "QueueId")
            End Set
        End Property
        Public Property QueueName() As String
            Get
                Return m_QueueName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_QueueName, Value, "QueueName")
            End Set
        End Property
        Public Property QueueTypeId() As Integer
            Get
                Return m_QueueTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_QueueTypeId, Value, "QueueTypeId")
            End Set
        End Property
        Public Property QueueTypeName() As String
            Get
                Return m_QueueTypeName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_QueueTypeName, Value, "QueueTypeName")
            End Set
        End Property

        <OnSerializing()> _
       Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Example: a QueueName of "   " is set to Nothing and left out; after the write it
            ' becomes "", not "   ".
            If String.IsNullOrWhiteSpace(m_QueueName) Then
                m_QueueName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_QueueTypeName) Then
                m_QueueTypeName = Nothing
            End If

        End Sub

    <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing to replace Nothing with String.Empty, covering both names cleared
            ' above and names that were never set.
            If m_QueueName Is Nothing Then
                m_QueueName = String.Empty
            End If

            If m_QueueTypeName Is Nothing Then
                m_QueueTypeName = String.Empty
            End If

        End Sub

        <OnDeserialized()> _
       Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Names missing from a payload arrive as Nothing and are turned into String.Empty
            ' here, so readers need no null check.
            If m_QueueName Is Nothing Then
                m_QueueName = String.Empty
            End If

            If m_QueueTypeName Is Nothing Then
                m_QueueTypeName = String.Empty
            End If

        End Sub

    End Class

End Namespace
