' Defines the LoadLocationDepartmentCodes message pair. The request gives a policy id, a numeric
' search type and a search string; the response carries a policy id and number and returns
' location and department code links. The response collections are created on first read through
' their properties, while the serializer works on the Protected fields directly, so what goes on
' the wire depends on whether those getters were read.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.LoadLocationDepartmentCodes

    ''' <summary>
    ''' This class inherits from the RequestDataBase and represents the data
    ''' to be processed during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Protected, so subclasses can read and write the backing field directly and bypass the
        ''' property.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' Carried as a plain Integer with no enum or range check here; a value of 0 is omitted
        ''' from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="LocationDepartmentSearchType", EmitDefaultValue:=False)>
        Protected m_LocationDepartmentSearchType As Integer

        ''' <summary>
        ''' A Nothing criteria string is dropped from the message, while an empty string is still
        ''' sent.
        ''' </summary>
        <DataMember(Name:="SearchCriteria", EmitDefaultValue:=False)>
        Protected m_SearchCriteria As String

#Region "Properties"
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property LocationDepartmentSearchType() As Integer
            Get
                Return m_LocationDepartmentSearchType
            End Get
            Set(ByVal value As Integer)
                m_LocationDepartmentSearchType = value
            End Set
        End Property

        Public Property SearchCriteria() As String
            Get
                Return m_SearchCriteria
            End Get
            Set(ByVal value As String)
                m_SearchCriteria = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

        ''' <summary>
        ''' Deserialization does not call this constructor, so the fields start at their defaults
        ''' either way.
        ''' </summary>
        Public Sub New()


        End Sub

#End Region

    End Class

    ''' <summary>
    ''' This class inherits from the ResponseDataBase and represents the data
    ''' to be returned during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' The serializer reads and writes this field, not the property, so the lazy creation in
        ''' the getter below never runs during serialization.
        ''' </summary>
        <DataMember(Name:="LocationCodes", EmitDefaultValue:=False)>
        Protected m_LocationCodes As InsCollection(Of LocationCodeLink)

        <DataMember(Name:="DepartmentCodes", EmitDefaultValue:=False)>
        Protected m_DepartmentCodes As InsCollection(Of DepartmentCodeLink)


#Region "Properties"
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Never returns Nothing: the first read replaces a Nothing field with an empty collection.
        ''' An empty collection is not the default value, so from then on it is serialized; if the
        ''' getter was never read, the response sends no element at all.
        ''' </summary>
        Public Property LocationCodes() As InsCollection(Of LocationCodeLink)
            Get
                If m_LocationCodes Is Nothing Then
                    m_LocationCodes = New InsCollection(Of LocationCodeLink)
                End If
                Return m_LocationCodes
            End Get
            Set(value As InsCollection(Of LocationCodeLink))
                m_LocationCodes = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation as LocationCodes; assigning Nothing through the setter is allowed,
        ''' and the next read replaces it with an empty collection.
        ''' </summary>
        Public Property DepartmentCodes() As InsCollection(Of DepartmentCodeLink)
            Get
                If m_DepartmentCodes Is Nothing Then
                    m_DepartmentCodes = New InsCollection(Of DepartmentCodeLink)
                End If
                Return m_DepartmentCodes
            End Get
            Set(value As InsCollection(Of DepartmentCodeLink))
                m_DepartmentCodes = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

        Public Sub New()

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Represents the request message and its data to be processed
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadLocationDepartmentCodes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructor"

        ''' <summary>
        ''' Empty constructor; VB still calls the base class constructor implicitly before this body
        ''' runs.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Represents the response message and its data
    ''' that was processed from the given request message
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadLocationDepartmentCodes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructor"

        Public Sub New()

        End Sub

#End Region

    End Class
End Namespace
