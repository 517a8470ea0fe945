Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects

Namespace UtilityService.TaxCodeLookup

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"

    ''' <summary>
    ''' State, Filter and SearchString that are Nothing, empty or whitespace are set to Nothing in
    ''' OnSerializingMethod, so EmitDefaultValue leaves them out of the message instead of sending
    ''' blanks.
    ''' </summary>
    <DataMember(Name:="State", EmitDefaultValue:=False)>
    Private m_State As String

    <DataMember(Name:="Filter", EmitDefaultValue:=False)>
    Private m_Filter As String

    ''' <summary>
    ''' Search String
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="SearchString", EmitDefaultValue:=False)>
    Private m_SearchString As String

    ''' <summary>
    ''' PolicyId and PolicyImageNum of 0 are not sent and read back as 0.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer

#End Region

#Region "Class Properties"

    Public Property State() As String
        Get
            Return (m_State)
        End Get
        Set(ByVal value As String)
            m_State = value
        End Set
    End Property

    Public Property Filter() As String
        Get
            Return (m_Filter)
        End Get
        Set(ByVal value As String)
            m_Filter = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the search string.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property SearchString() As String
        Get
            Return m_SearchString
        End Get
        Set(ByVal value As String)
            m_SearchString = value
        End Set
    End Property

    Public Property PolicyId() As Integer
        Get
            Return (m_PolicyId)
        End Get
        Set(ByVal value As Integer)
            m_PolicyId = value
        End Set
    End Property

    Public Property PolicyImageNum() As Integer
        Get
            Return (m_PolicyImageNum)
        End Get
        Set(ByVal value As Integer)
            m_PolicyImageNum = value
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
        If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
        ' This nulling must run before the members are written; done in OnSerialized instead, the
        ' blanks would already be on the wire.
        If String.IsNullOrWhiteSpace(m_Filter) Then m_Filter = Nothing
        If String.IsNullOrWhiteSpace(m_SearchString) Then m_SearchString = Nothing

    End Sub

    ''' <summary>
    ''' Code for serialization completion should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        'Restore the strings set to nothing in OnSerializingMethod
        If m_State Is Nothing Then m_State = String.Empty
        ' This restores String.Empty, not the original text: a Filter of "  " on the sender
        ' becomes "" once serialized, and one that was Nothing becomes "" as well.
        If m_Filter Is Nothing Then m_Filter = String.Empty
        If m_SearchString Is Nothing Then m_SearchString = String.Empty
    End Sub

    ''' <summary>
    ''' Code for post deserialization should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        'Reset strings
        If m_State Is Nothing Then m_State = String.Empty
        ' A string left out of the message is not assigned while deserializing and would stay
        ' Nothing; these lines make the receiver always see String.Empty for the three strings,
        ' never Nothing.
        If m_Filter Is Nothing Then m_Filter = String.Empty
        If m_SearchString Is Nothing Then m_SearchString = String.Empty
    End Sub

#End Region

End Class

#End Region

#Region "Response Data"

''' <summary>
''' Specific data to this response. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks>Add any KnownType attributes (if necessary) here.</remarks>
<DataContract(), KnownType(GetType(TaxCode))> _
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Class Data"

    ''' <summary>
    ''' List of Tax Code.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="TaxCodes", EmitDefaultValue:=False)> _
    Private m_TaxCodes As InsCollection(Of TaxCode)

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Gets or sets the list of tax codes.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property TaxCodes() As InsCollection(Of TaxCode)
        Get
            ' May be Nothing after deserialization, since a Nothing collection is not sent and no
            ' hook here replaces it; only TaxCode is registered by KnownType for its items.
            Return (m_TaxCodes)
        End Get
        Set(ByVal value As InsCollection(Of TaxCode))
            m_TaxCodes = value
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
    End Sub

    ''' <summary>
    ''' Code for serialization completion should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' Code for post deserialization should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

#End Region

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="TaxCodeLookup.Request")> _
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
<MessageContract(WrapperName:="TaxCodeLookup.Response")> _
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
