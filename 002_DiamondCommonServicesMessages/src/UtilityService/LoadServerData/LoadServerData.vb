Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects

Namespace UtilityService.LoadServerData

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"

#End Region

#Region "Class Properties"

#End Region

End Class

''' <summary>
''' VersionData is the declared type of three response members, so the serializer knows it without a
''' KnownType entry. Its five strings get the same handling: blank values are dropped when sent and
''' read back as String.Empty.
''' </summary>
<DataContract()> _
Public Class VersionData
    Inherits InsObject


#Region "Class Data"
    ''' <summary>
    ''' The entire version, in string format.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="CompleteVersion", EmitDefaultValue:=False)> _
    Private m_CompleteVersion As String
    ''' <summary>
    ''' The [MajorPart] of the version.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="MajorPart", EmitDefaultValue:=False)> _
    Private m_MajorPart As String
    ''' <summary>
    ''' The [MinorPart] of the version.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="MinorPart", EmitDefaultValue:=False)> _
    Private m_MinorPart As String
    ''' <summary>
    ''' The [PrivatePart] of the version.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="PrivatePart", EmitDefaultValue:=False)> _
    Private m_PrivatePart As String
    ''' <summary>
    ''' The [BuildPart] of the version.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="BuildPart", EmitDefaultValue:=False)> _
    Private m_BuildPart As String

#End Region

#Region "Class Properties"
    ''' <summary>
    ''' The entire version, in string format.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property CompleteVersion() As String
        Get
            ' Never Nothing after deserialization, since OnDeserializedMethod turns a missing
            ' value into String.Empty.
            Return (m_CompleteVersion)
        End Get
        Set(ByVal value As String)
            m_CompleteVersion = value
        End Set
    End Property

    ''' <summary>
    ''' The [MajorPart] of the version.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MajorPart() As String
        Get
            Return (m_MajorPart)
        End Get
        Set(ByVal value As String)
            m_MajorPart = value
        End Set
    End Property

    ''' <summary>
    ''' The [MinorPart] of the version.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MinorPart() As String
        Get
            Return (m_MinorPart)
        End Get
        Set(ByVal value As String)
            m_MinorPart = value
        End Set
    End Property

    ''' <summary>
    ''' The [PrivatePart] of the version.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property PrivatePart() As String
        Get
            Return (m_PrivatePart)
        End Get
        Set(ByVal value As String)
            m_PrivatePart = value
        End Set
    End Property

    ''' <summary>
    ''' The [BuildPart] of the version.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property BuildPart() As String
        Get
            Return (m_BuildPart)
        End Get
        Set(ByVal value As String)
            m_BuildPart = value
        End Set
    End Property

#End Region


#Region "DataContract Methods"

    ''' <summary>
    ''' Code for serialization start should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        'Process the null strings.
        If String.IsNullOrWhiteSpace(m_CompleteVersion) Then m_CompleteVersion = Nothing
        ' The parts are kept as text, so none of them is parsed or range-checked here; a part such
        ' as "07" travels as written.
        If String.IsNullOrWhiteSpace(m_MajorPart) Then m_MajorPart = Nothing
        If String.IsNullOrWhiteSpace(m_MinorPart) Then m_MinorPart = Nothing
        If String.IsNullOrWhiteSpace(m_PrivatePart) Then m_PrivatePart = Nothing
        If String.IsNullOrWhiteSpace(m_BuildPart) Then m_BuildPart = Nothing
    End Sub

    ''' <summary>
    ''' Code for serialization completion should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        'Restore the strings set to nothing in OnSerializingMethod
        If m_CompleteVersion Is Nothing Then m_CompleteVersion = String.Empty
        ' The restore sets String.Empty whatever the earlier value was, so a part of "  " or
        ' Nothing on the sender reads as "" after the object is sent.
        If m_MajorPart Is Nothing Then m_MajorPart = String.Empty
        If m_MinorPart Is Nothing Then m_MinorPart = String.Empty
        If m_PrivatePart Is Nothing Then m_PrivatePart = String.Empty
        If m_BuildPart Is Nothing Then m_BuildPart = String.Empty
    End Sub

    ''' <summary>
    ''' Code for post deserialization should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        'Quick fix to issue in .NET 3.
        'http://connect.microsoft.com/WCF/feedback/ViewFeedback.aspx?FeedbackID=322266

        'Reset strings
        If m_CompleteVersion Is Nothing Then m_CompleteVersion = String.Empty
        ' Members missing from the message are not assigned while deserializing and would stay
        ' Nothing; resetting them here gives the receiver String.Empty for every part.
        If m_MajorPart Is Nothing Then m_MajorPart = String.Empty
        If m_MinorPart Is Nothing Then m_MinorPart = String.Empty
        If m_PrivatePart Is Nothing Then m_PrivatePart = String.Empty
        If m_BuildPart Is Nothing Then m_BuildPart = String.Empty
    End Sub

#End Region
End Class

''' <summary>
''' Specific data to this response. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks>Add any KnownType attributes (if necessary) here.</remarks>
<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Class Data"
    ''' <summary>
    ''' Name of the server.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="ServerName", EmitDefaultValue:=False)> _
    Private m_ServerName As String
    ''' <summary>
    ''' The file or assembly version of the diamond server.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="FileVersion", EmitDefaultValue:=False)> _
    Private m_FileVersion As VersionData
    ''' <summary>
    ''' The product version of the diamond server.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="ProductVersion", EmitDefaultValue:=False)> _
    Private m_ProductVersion As VersionData
    ''' <summary>
    ''' The assembly version of the diamond server.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="AssemblyVersion", EmitDefaultValue:=False)> _
    Private m_AssemblyVersion As VersionData

#End Region

#Region "Class Properties"
    ''' <summary>
    ''' Name of the server.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ServerName() As String
        Get
            ' ServerName gets the blank-to-Nothing and back-to-String.Empty handling below, so it
            ' is never Nothing after deserialization.
            Return m_ServerName
        End Get
        Set(ByVal value As String)
            m_ServerName = value
        End Set
    End Property

    ''' <summary>
    ''' The file or assembly version of the diamond server.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FileVersion() As VersionData
        Get
            ' Creates an empty VersionData on first read, so this getter never returns Nothing.
            ' The serializer reads the field, not this getter, so a FileVersion never read and
            ' left as Nothing is not sent at all.
            Dim functionReturnValue As VersionData = Nothing
            If m_FileVersion Is Nothing Then m_FileVersion = New VersionData()
            functionReturnValue = m_FileVersion
            Return functionReturnValue
        End Get
        Set(ByVal value As VersionData)
            ' Setting Nothing is allowed; the next read replaces it with a new empty VersionData.
            m_FileVersion = value
        End Set
    End Property

    ''' <summary>
    ''' The product version of the diamond server.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ProductVersion() As VersionData
        Get
            ' Reading this before serializing stores an empty VersionData in the field; it is then
            ' sent as an element with no parts and arrives with five empty strings rather than as
            ' Nothing.
            Dim functionReturnValue As VersionData = Nothing
            If m_ProductVersion Is Nothing Then m_ProductVersion = New VersionData()
            functionReturnValue = m_ProductVersion
            Return functionReturnValue
        End Get
        Set(ByVal value As VersionData)
            m_ProductVersion = value
        End Set
    End Property

    ''' <summary>
    ''' The assembly version of the diamond server.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property AssemblyVersion() As VersionData
        Get
            ' Same lazy creation as FileVersion: after deserialization a missing AssemblyVersion
            ' reads as an empty VersionData, never Nothing.
            Dim functionReturnValue As VersionData = Nothing
            If m_AssemblyVersion Is Nothing Then m_AssemblyVersion = New VersionData()
            functionReturnValue = m_AssemblyVersion
            Return functionReturnValue
        End Get
        Set(ByVal value As VersionData)
            m_AssemblyVersion = value
        End Set
    End Property

#End Region

#Region "DataContract Methods"

    ''' <summary>
    ''' Code for serialization start should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        'Process the null strings.
        If String.IsNullOrWhiteSpace(m_ServerName) Then m_ServerName = Nothing
    End Sub

    ''' <summary>
    ''' Code for serialization completion should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        'Restore the strings set to nothing in OnSerializingMethod
        If m_ServerName Is Nothing Then m_ServerName = String.Empty
    End Sub

    ''' <summary>
    ''' Code for post deserialization should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        'Quick fix to issue in .NET 3.
        'http://connect.microsoft.com/WCF/feedback/ViewFeedback.aspx?FeedbackID=322266

        'Reset strings
        If m_ServerName Is Nothing Then m_ServerName = String.Empty
    End Sub

#End Region

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadServerData.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region

#Region "Response"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadServerData.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region
End Namespace
