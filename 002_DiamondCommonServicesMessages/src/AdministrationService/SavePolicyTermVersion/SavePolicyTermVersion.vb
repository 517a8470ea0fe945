Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.SavePolicyTermVersion
    ''' <summary>
    ''' The RequestData for SavePolicyTermVersion request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(PolicyTermVersion))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This member goes on the wire as "PolicyTermVersion". A Nothing value is omitted, and the
        ''' service receives Nothing. The class-level KnownType registers PolicyTermVersion with the
        ''' serializer.
        ''' </summary>
        <DataMember(Name:="PolicyTermVersion", EmitDefaultValue:=False)> Private m_PolicyTermVersion As PolicyTermVersion
#End Region


        ''' <summary>
        ''' The serializer works on m_PolicyTermVersion directly, so checks added to this setter are
        ''' skipped for incoming requests.
        ''' </summary>
        Public Property PolicyTermVersion() As PolicyTermVersion
            Get
                Return m_PolicyTermVersion
            End Get
            Set(ByVal Value As PolicyTermVersion)
                m_PolicyTermVersion = Value

            End Set
        End Property
        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' The ResponseData for SavePolicyTermVersion response
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' False is the default and is not emitted, so a failed save and a reply without the member
        ''' both read as False.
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
    ''' Request for SavePolicyTermVersion
    ''' </summary>
    <MessageContract(WrapperName:="SavePolicyTermVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the SavePolicyTermVersion
    ''' </summary>
    <MessageContract(WrapperName:="SavePolicyTermVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
