' Defines the message for deleting an email record, identified by EmailId together with
' NameAddressSourceId. The response carries a Boolean named DeleteEmail that reports the result.
' Request and Response bind these data classes to the operation's wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteEmail
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both IDs are Integer and are omitted from the message when they are 0. As a result, the
        ''' service cannot tell an explicit 0 from a missing value.
        ''' </summary>
        <DataMember(Name:="EmailId", EmitDefaultValue:=False)> _
        Private m_EmailId As Integer
        Public Property EmailId() As Integer
            Get
                Return m_EmailId
            End Get
            Set(ByVal Value As Integer)
                m_EmailId = Value
            End Set
        End Property

        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
         Private m_NameAddressSourceId As Integer
        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal Value As Integer)
                m_NameAddressSourceId = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The response member shares its name with the operation. A successful delete sends
        ''' DeleteEmail as True, while False is not written and reads back as False.
        ''' </summary>
        <DataMember(Name:="DeleteEmail", EmitDefaultValue:=False)> _
            Private m_DeleteEmail As Boolean
        Public Property DeleteEmail() As Boolean
            Get
                Return m_DeleteEmail
            End Get
            Set(ByVal Value As Boolean)
                m_DeleteEmail = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteEmail.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteEmail.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class

End Namespace
