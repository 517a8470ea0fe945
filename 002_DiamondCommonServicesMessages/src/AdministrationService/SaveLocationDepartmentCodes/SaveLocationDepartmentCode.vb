Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Namespace AdministrationService.SaveLocationDepartmentCodes

    ''' <summary>
    ''' This class inherits from the RequestDataBase and represents the data
    ''' to be processed during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Only Nothing is left out. An empty collection is still written as an empty element.
        ''' </summary>
        <DataMember(Name:="LocationCodes", EmitDefaultValue:=False)>
        Protected m_LocationCodes As InsCollection(Of LocationCodeLink)

        <DataMember(Name:="DepartmentCodes", EmitDefaultValue:=False)>
        Protected m_DepartmentCodes As InsCollection(Of DepartmentCodeLink)

#Region "Properties"

        Public Property LocationCodes() As InsCollection(Of LocationCodeLink)
            Get
                ' Lazy creation, so reading LocationCodes never returns Nothing.
                If m_LocationCodes Is Nothing Then
                    m_LocationCodes = New InsCollection(Of LocationCodeLink)
                End If
                Return m_LocationCodes
            End Get
            Set(value As InsCollection(Of LocationCodeLink))
                m_LocationCodes = value
            End Set
        End Property

        Public Property DepartmentCodes() As InsCollection(Of DepartmentCodeLink)
            Get
                ' Unlike LocationCodes, nothing is created here. This returns Nothing when no
                ' collection was set or received, so check it before adding items.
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
    ''' This class inherits from the ResponseDataBase and represents the data
    ''' to be returned during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written and is read back as False, so a receiver sees False whether or not
        ''' it was sent.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Protected m_Success As Boolean
        <DataMember(Name:="LocationCodes", EmitDefaultValue:=False)>
        Protected m_LocationCodes As InsCollection(Of LocationCodeLink)

        <DataMember(Name:="DepartmentCodes", EmitDefaultValue:=False)>
        Protected m_DepartmentCodes As InsCollection(Of DepartmentCodeLink)

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property LocationCodes() As InsCollection(Of LocationCodeLink)
            Get
                ' In the response both collections are created on first read, so neither getter
                ' returns Nothing.
                If m_LocationCodes Is Nothing Then
                    m_LocationCodes = New InsCollection(Of LocationCodeLink)
                End If
                Return m_LocationCodes
            End Get
            Set(value As InsCollection(Of LocationCodeLink))
                m_LocationCodes = value
            End Set
        End Property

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
    <MessageContract(WrapperName:="SaveLocationDepartmentCodes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructor"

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
    <MessageContract(WrapperName:="SaveLocationDepartmentCodes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructor"
        Public Sub New()

        End Sub

#End Region

    End Class

End Namespace
