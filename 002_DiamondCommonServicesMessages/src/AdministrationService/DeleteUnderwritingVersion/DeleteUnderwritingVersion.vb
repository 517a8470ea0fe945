Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.DeleteUnderwritingVersion
    ''' <summary>
    ''' The RequestData for DeleteUnderwritingVersion request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(UnderwritingVersion))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This member goes on the wire as "UnderwritingVersion". When it is Nothing it is left
        ''' out, and the service receives Nothing. The class-level KnownType registers the type with
        ''' the serializer for this contract.
        ''' </summary>
        <DataMember(Name:="UnderwritingVersion", EmitDefaultValue:=False)> Private m_UnderwritingVersion As UnderwritingVersion

#End Region

        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' Deserialization writes m_UnderwritingVersion directly, so code added to this setter
        ''' never runs for incoming requests.
        ''' </summary>
        Public Property UnderwritingVersion() As UnderwritingVersion
            Get
                Return m_UnderwritingVersion
            End Get
            Set(ByVal Value As UnderwritingVersion)
                m_UnderwritingVersion = Value

            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The ResponseData for DeleteUnderwritingVersion response
    ''' </summary>
    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' False equals the default and is not emitted, so an absent Success and a False Success
        ''' look the same to the caller.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub
#Region "Public Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Request for DeleteUnderwritingVersion
    ''' </summary>
    <MessageContract(WrapperName:="DeleteUnderwritingVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the DeleteUnderwritingVersion
    ''' </summary>
    <MessageContract(WrapperName:="DeleteUnderwritingVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
