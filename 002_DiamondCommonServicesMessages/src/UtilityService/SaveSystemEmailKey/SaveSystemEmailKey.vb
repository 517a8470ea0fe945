Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace UtilityService.SaveSystemEmailKey
    ''' <summary>
    ''' Stores an email key together with the records it relates to. Each Integer id left at 0 is
    ''' not written, so the service sees 0 for any link the caller did not set.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Protected so subclasses can set it without the property; Nothing is omitted from the
        ''' message.
        ''' </summary>
        <DataMember(Name:="EmailKey", EmitDefaultValue:=False)> _
        Protected m_EmailKey As String

        Public Property EmailKey() As String
            Get
                Return m_EmailKey
            End Get
            Set(value As String)
                m_EmailKey = value
            End Set
        End Property

        ''' <summary>
        ''' PolicyId, ClaimControlId, AgencyId and ClientId are independent ids. Nothing here
        ''' requires any of them or checks that they agree with each other.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Plain Integer ids; negative values are stored and sent as given, since no property
        ''' validates its input.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property

        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Private m_ClientId As Integer

        Public Property ClientId() As Integer
            Get
                Return m_ClientId
            End Get
            Set(value As Integer)
                m_ClientId = value
            End Set
        End Property

    End Class
    ''' <summary>Response data for SaveSystemEmailKey.</summary>

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The Guid is returned as a string; Nothing is omitted from the response.
        ''' </summary>
        <DataMember(Name:="Guid", EmitDefaultValue:=False)> _
        Protected m_Guid As String

        Public Property Guid() As String
            Get
                Return m_Guid
            End Get
            Set(value As String)
                m_Guid = value
            End Set
        End Property

        ''' <summary>
        ''' False is dropped by EmitDefaultValue, so a missing element and an explicit False both
        ''' read as False at the caller.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wrappers binding the generic request and response bases to this operation's data classes.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveSystemEmailKey.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveSystemEmailKey.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
