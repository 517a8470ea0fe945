' Sends a user id and a user code and returns an Exist flag. Request data starts with an empty
' code, and its serialization callbacks keep a blank code off the wire. OnSerializing turns a
' blank or whitespace code into Nothing, and OnSerialized restores String.Empty on the sender.
' OnDeserialized sets String.Empty on the receiver when no code arrived.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.UserCodeExists

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' DataContractSerializer skips this constructor when rebuilding the object, so on the
        ''' receiving side only OnDeserializedMethod supplies the empty string.
        ''' </summary>
        Public Sub New()
            m_UserCode = String.Empty
        End Sub

        ''' <summary>
        ''' A UserID of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="UserID", EmitDefaultValue:=False)> _
        Protected m_UserID As Int32
        Public Property UserID() As Int32
            Get
                Return m_UserID
            End Get
            Set(ByVal value As Int32)
                m_UserID = value
            End Set
        End Property

        <DataMember(Name:="UserCode", EmitDefaultValue:=False)> _
        Protected m_UserCode As String
        Public Property UserCode() As String
            Get
                Return m_UserCode
            End Get
            Set(ByVal value As String)
                m_UserCode = value
            End Set
        End Property

        ''' <summary>
        ''' Example: a UserCode of "  " becomes Nothing and, with EmitDefaultValue False, no
        ''' UserCode element is sent. Afterwards the sender holds String.Empty, not the spaces.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            '  When user not passing filter then do not send parameters to the service
            If String.IsNullOrWhiteSpace(m_UserCode) Then m_UserCode = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            '  After serialize, reinitialize filters to the proper state ( String.Empty )
            If m_UserCode Is Nothing Then m_UserCode = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After deserializing we check for nothing in user name this will solve the problem with user does not entried any filter
            If m_UserCode Is Nothing Then m_UserCode = String.Empty
        End Sub

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a missing Exist element reads the same as an explicit False.
        ''' </summary>
        <DataMember(Name:="Exist", EmitDefaultValue:=False)> _
        Protected m_Exist As Boolean
        Public Property Exist() As Boolean
            Get
                Return m_Exist
            End Get
            Set(ByVal value As Boolean)
                m_Exist = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="UserCodeExists.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="UserCodeExists.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
