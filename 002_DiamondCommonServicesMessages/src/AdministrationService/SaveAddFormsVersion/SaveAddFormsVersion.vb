Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.SaveAddFormsVersion
    ''' <summary>
    ''' The RequestData for SaveAddFormsVersion request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(AddFormsVersion))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This member goes on the wire as "AddFormsVersion". When it is Nothing it is omitted, and
        ''' the service receives Nothing. The class-level KnownType registers AddFormsVersion with
        ''' the serializer.
        ''' </summary>
        <DataMember(Name:="AddFormsVersion", EmitDefaultValue:=False)> Private m_AddFormsVersion As AddFormsVersion
#End Region

        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' The serializer bypasses this property and uses m_AddFormsVersion, so setter logic does
        ''' not run on deserialization.
        ''' </summary>
        Public Property AddFormsVersion() As AddFormsVersion
            Get
                Return m_AddFormsVersion
            End Get
            Set(ByVal Value As AddFormsVersion)
                m_AddFormsVersion = Value

            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' The ResponseData for SaveAddFormsVersion response
    ''' </summary>
    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' False equals the default and is never emitted, so the client reads False for a failed
        ''' save and for a missing member alike.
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
    ''' Request for SaveAddFormsVersion
    ''' </summary>
    <MessageContract(WrapperName:="SaveAddFormsVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the SaveAddFormsVersion
    ''' </summary>
    <MessageContract(WrapperName:="SaveAddFormsVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
