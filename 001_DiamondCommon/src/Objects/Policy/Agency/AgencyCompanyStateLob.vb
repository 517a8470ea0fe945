' Holds one agency's link to a company, state and line of business, with the numeric ids and their
' names, a code and an underwriter user-or-queue id. Each field has a DataField attribute naming
' its source field and a DataMember name for the data contract. Property setters write through the
' inherited SetFieldValue, passing the property name, rather than assigning fields directly. Three
' serialization hooks keep the five string fields consistent. Blank strings are set to Nothing
' just before writing so they are left out, then restored to String.Empty after writing and after
' reading.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes


Namespace Objects.Policy.Agency

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    Serializable()> _
    Public Class AgencyCompanyStateLob
        Inherits InsObject

        ' Data fields
        <DataField("agency_id")> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' The source name commercial_name1 differs from the contract name AgencyName, so the two
        ''' mappings must be changed separately.
        ''' </summary>
        <DataField("commercial_name1")> _
        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
        Protected m_AgencyName As String

        <DataField("company_id")> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        <DataField("company_name")> _
        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
        Protected m_CompanyName As String

        <DataField("state_id")> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        <DataField("statename")> _
        <DataMember(Name:="StateName", EmitDefaultValue:=False)> _
        Protected m_StateName As String

        <DataField("lob_id")> _
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        <DataField("lobname")> _
        <DataMember(Name:="LobName", EmitDefaultValue:=False)> _
        Protected m_LobName As String

        <DataField("companystatelob_id")> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Code is the only string field with an initializer; the other names start as Nothing
        ''' until they are set or a hook runs. A serializer that creates the object without running
        ''' initializers leaves Code Nothing, which is why OnDeserializedMethod resets it too.
        ''' </summary>
        <DataField("code")> _
        <DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Protected m_Code As String = String.Empty

        <DataField("underwriter_user_or_queue_id")> _
        <DataMember(Name:="UnderwriterUserOrQueueId", EmitDefaultValue:=False)> _
        Protected m_UnderwriterUserOrQueueId As Integer

        ' Public accessors
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                ' The property name goes to SetFieldValue as a literal string, so a property
                ' rename must update this literal by hand.
                Me.SetFieldValue(Of Integer)(m_AgencyId, Value, "AgencyId")
            End Set
        End Property

        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal Value As String)
                ' No blank-to-Nothing conversion happens here; a whitespace value set through this
                ' property is stored as given until serialization.
                Me.SetFieldValue(m_AgencyName, Value, "AgencyName")
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CompanyId, Value, "CompanyId")
            End Set
        End Property


        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_CompanyName, Value, "CompanyName")
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_StateId, Value, "StateId")
            End Set
        End Property


        Public Property StateName() As String
            Get
                Return m_StateName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_StateName, Value, "StateName")
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LobId, Value, "LobId")
            End Set
        End Property

        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_LobName, Value, "LobName")
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CompanyStateLobId, Value, "CompanyStateLobId")
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Code, Value, "Code")
            End Set
        End Property

        Public Property UnderwriterUserOrQueueId() As Integer
            Get
                Return m_UnderwriterUserOrQueueId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_UnderwriterUserOrQueueId, Value, "UnderwriterUserOrQueueId")
            End Set
        End Property

        '-------------------------------------------------------------------------------------------------------------
        ' Serialization events
        '-------------------------------------------------------------------------------------------------------------
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before the object is written. Setting blank or whitespace-only names to
            ' Nothing lets EmitDefaultValue False omit them, so the payload never carries empty
            ' strings. Example: a StateName of "  " becomes Nothing here and is not written.
            If String.IsNullOrWhiteSpace(m_AgencyName) Then
                m_AgencyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CompanyName) Then
                m_CompanyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_StateName) Then
                m_StateName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_LobName) Then
                m_LobName = Nothing
            End If

            ' Code is handled as well, even though it starts as String.Empty, so an untouched new
            ' object writes no Code member.
            If String.IsNullOrWhiteSpace(m_Code) Then
                m_Code = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and puts String.Empty back into each field set to Nothing above,
            ' so the live object is not left holding Nothing. The original whitespace is not
            ' brought back: a name of "  " is "" from here on.
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If

            If m_CompanyName Is Nothing Then
                m_CompanyName = String.Empty
            End If

            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If

            If m_LobName Is Nothing Then
                m_LobName = String.Empty
            End If

            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A member missing from the payload leaves its field Nothing, because initializers do
            ' not run. This pass gives callers String.Empty instead, including for Code. Example:
            ' a payload without LobName yields LobName = "".
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If

            If m_CompanyName Is Nothing Then
                m_CompanyName = String.Empty
            End If

            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If

            If m_LobName Is Nothing Then
                m_LobName = String.Empty
            End If

            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
        End Sub


    End Class ' Class AgencyCompanyStateLob

End Namespace
