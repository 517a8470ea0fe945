' Carries the inputs of a CreateDCPolicy call as a data contract: policy number, version and ids,
' loss date and time flag, save attempt, several behaviour flags, an optional shell DCPolicy, and
' status and line ids. Every field is a DataMember with EmitDefaultValue off, so 0, False,
' Nothing, Date.MinValue and the zero enum value are left out of the message, and the receiver
' reads the same defaults back. Four identifier setters go through the inherited SetFieldValue,
' while the rest assign directly. Three serializer hooks send a blank PolicyNumber as an omitted
' member and keep it as String.Empty in memory.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace ClaimsService.CreateDCPolicy
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase
#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Private field; a newly constructed instance holds Nothing here until it is set, because
        ''' only the hooks below turn Nothing into String.Empty.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Dim m_PolicyNumber As String
        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
            End Set
        End Property

        ''' <summary>
        ''' A version number of 0 is not written and reads back as 0, so the receiver cannot tell 0
        ''' from a value that was never set.
        ''' </summary>
        <DataMember(Name:="PolicyVersionNumber", EmitDefaultValue:=False)> Protected m_PolicyVersionNumber As Integer
        Public Property PolicyVersionNumber As Integer
            Get
                Return m_PolicyVersionNumber
            End Get
            Set(value As Integer)
                m_PolicyVersionNumber = value
            End Set
        End Property

        <DataMember(Name:="PolicySystemId", EmitDefaultValue:=False)> Protected m_PolicySystemId As Integer
        Public Property PolicySystemId As Integer
            Get
                Return m_PolicySystemId
            End Get
            Set(value As Integer)
                ' Routes through the inherited SetFieldValue with the backing field, new value,
                ' property name and True instead of assigning directly; the name is passed as a
                ' string the compiler does not check, so keep it in step with the property when
                ' renaming.
                SetFieldValue(m_PolicySystemId, value, "PolicySystemId", True)
            End Set
        End Property

        ''' <summary>
        ''' An unset LossDate equals Date.MinValue, which EmitDefaultValue:=False leaves out of the
        ''' message; the receiver then gets Date.MinValue back.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> Dim m_LossDate As Date
        Public Property LossDate As Date
            Get
                Return m_LossDate
            End Get
            Set(value As Date)
                m_LossDate = value
            End Set
        End Property

        <DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)> Dim m_LossTimeGiven As Boolean
        Public Property LossTimeGiven As Boolean
            Get
                Return m_LossTimeGiven
            End Get
            Set(value As Boolean)
                m_LossTimeGiven = value
            End Set
        End Property

        ''' <summary>
        ''' The enum member whose value is zero is omitted on the wire, like any other default here.
        ''' </summary>
        <DataMember(Name:="Attempt", EmitDefaultValue:=False)> Dim m_Attempt As Enums.Claims.SaveAttempt
        Public Property Attempt As Enums.Claims.SaveAttempt
            Get
                Return m_Attempt
            End Get
            Set(value As Enums.Claims.SaveAttempt)
                m_Attempt = value
            End Set
        End Property

        <DataMember(Name:="DoNotSavePolicy", EmitDefaultValue:=False)> Dim m_DoNotSavePolicy As Boolean
        Public Property DoNotSavePolicy As Boolean
            Get
                Return m_DoNotSavePolicy
            End Get
            Set(value As Boolean)
                m_DoNotSavePolicy = value
            End Set
        End Property

        <DataMember(Name:="UseShellPolicy", EmitDefaultValue:=False)> Dim m_UseShellPolicy As Boolean
        Public Property UseShellPolicy As Boolean
            Get
                Return m_UseShellPolicy
            End Get
            Set(value As Boolean)
                m_UseShellPolicy = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to Nothing and is then omitted; nothing in this class ties it to
        ''' UseShellPolicy, so callers set the pair themselves.
        ''' </summary>
        <DataMember(Name:="ShellPolicy", EmitDefaultValue:=False)> Dim m_ShellPolicy As Common.Objects.Claims.DC.DCPolicy
        Public Property ShellPolicy As Common.Objects.Claims.DC.DCPolicy
            Get
                Return m_ShellPolicy
            End Get
            Set(value As Common.Objects.Claims.DC.DCPolicy)
                m_ShellPolicy = value
            End Set
        End Property

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' Same SetFieldValue route as PolicySystemId, here with the name string
                ' "PolicyId".
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        <DataMember(Name:="ClaimControlStatusId", EmitDefaultValue:=False)> Dim m_ClaimControlStatusId As Integer
        Public Property ClaimControlStatusId As Integer
            Get
                Return m_ClaimControlStatusId
            End Get
            Set(value As Integer)
                m_ClaimControlStatusId = value
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Dim m_LobId As Integer
        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                m_LobId = value
            End Set
        End Property

        ''' <summary>
        ''' Like every Boolean here, False is not emitted, so only flags set to True appear in the
        ''' serialized request.
        ''' </summary>
        <DataMember(Name:="ValidateOnly", EmitDefaultValue:=False)> Dim m_ValidateOnly As Boolean
        Public Property ValidateOnly As Boolean
            Get
                Return m_ValidateOnly
            End Get
            Set(value As Boolean)
                m_ValidateOnly = value
            End Set
        End Property

        <DataMember(Name:="FromCheckForChange", EmitDefaultValue:=False)> Dim m_FromCheckForChange As Boolean
        Public Property FromCheckForChange As Boolean
            Get
                Return m_FromCheckForChange
            End Get
            Set(value As Boolean)
                m_FromCheckForChange = value
            End Set
        End Property

        ''' <summary>
        ''' Protected, like the identifier fields, so derived contracts can reach the field without
        ''' going through the property.
        ''' </summary>
        <DataMember(Name:="ExternalIsPackagePolicy", EmitDefaultValue:=False)> Protected m_ExternalIsPackagePolicy As Boolean
        Public Property ExternalIsPackagePolicy As Boolean
            Get
                Return m_ExternalIsPackagePolicy
            End Get
            Set(value As Boolean)
                m_ExternalIsPackagePolicy = value
            End Set
        End Property
#End Region

#Region "Hooks"
        ''' <summary>
        ''' Runs just before writing: a null, empty or whitespace-only PolicyNumber becomes Nothing,
        ''' and EmitDefaultValue:=False then drops the member. For example, "  " is sent as no
        ''' PolicyNumber element at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and puts String.Empty back, so the sender's object ends with
        ''' String.Empty rather than Nothing; a value of "  " is not restored and stays
        ''' String.Empty.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub
        ''' <summary>
        ''' Runs after reading; an absent PolicyNumber member leaves the field Nothing, and this
        ''' step turns it into String.Empty so the getter returns an empty string.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub
#End Region

    End Class
End Namespace
