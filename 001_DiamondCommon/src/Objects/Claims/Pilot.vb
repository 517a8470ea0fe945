Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    ''' <summary>
    ''' A pilot on an aircraft claim. The wire contract name is "ClaimPilot", not the class name, so
    ''' that string is what the other side matches on.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="ClaimPilot", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Pilot
        Inherits InsObject

        ''' <summary>
        ''' The serializer does not call this constructor, so received defaults must come from
        ''' OnDeserializedMethod.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' ClaimantNum, ClaimControlAircraftNum and Person are left out of the message when 0 and
        ''' arrive as 0.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        <DataField("claimant_num")> _
        Protected m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property


        <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> _
        <DataField("claimcontrolAircraft_num")> _
        Protected m_ClaimControlAircraftNum As Integer
        Public Property ClaimControlAircraftNum() As Integer
            Get
                Return m_ClaimControlAircraftNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlAircraftNum, value, "ClaimControlAircraftNum", True)
            End Set
        End Property

        <DataMember(Name:="PilotName", EmitDefaultValue:=False)> _
        <DataField("pilot_name")> _
        Protected m_PilotName As String
        Public Property PilotName() As String
            Get
                Return m_PilotName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PilotName, value, "PilotName", True)
            End Set
        End Property

        <DataMember(Name:="PilotDescription", EmitDefaultValue:=False)> _
        <DataField("pilot_description")> _
        Protected m_PilotDescription As String
        Public Property PilotDescription() As String
            Get
                Return m_PilotDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PilotDescription, value, "PilotDescription", True)
            End Set
        End Property

        <DataMember(Name:="Person", EmitDefaultValue:=False)> _
        <DataField("person")> _
        Protected m_Person As Integer
        Public Property Person() As Integer
            Get
                Return m_Person
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_Person, value, "Person", True)
            End Set
        End Property

#Region "Serialization Support"

        '**********************************************************************************************************************
        ';OnSerializingMethod
        ' This method will be called before the serialization process begins. A good place to set default values
        ' for properties since if a property contains a default value it will not be serialized in the SOAP
        ' message and will save data space.
        '**********************************************************************************************************************
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text is set to Nothing so that EmitDefaultValue omits it. For
            ' example, a PilotName of "  " is not sent.
            If String.IsNullOrWhiteSpace(m_PilotName) Then
                m_PilotName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PilotDescription) Then
                m_PilotDescription = Nothing
            End If
        End Sub

        '**********************************************************************************************************************
        ';OnSerializedMethod
        ' This method will be called after the serialization process has completed. This is the place to reset any
        ' properties that were set to default values in the OnSerializingMethod but were not intended to remain the default value.
        '**********************************************************************************************************************
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty, not the original text. A PilotName of "  " therefore reads ""
            ' after this object has been sent.
            If m_PilotName Is Nothing Then
                m_PilotName = String.Empty
            End If

            If m_PilotDescription Is Nothing Then
                m_PilotDescription = String.Empty
            End If
        End Sub

        '**********************************************************************************************************************
        ';OnDeserializedMethod
        ' This method will be called after the de-serialization process has completed. This is the place to set any
        ' properties that are required but need to be initialized to default values if they are not set in the incoming
        ' SOAP message.
        '**********************************************************************************************************************
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Omitted names arrive as Nothing and become String.Empty, so receivers never see
            ' Nothing in these two fields.
            If m_PilotName Is Nothing Then
                m_PilotName = String.Empty
            End If

            If m_PilotDescription Is Nothing Then
                m_PilotDescription = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
