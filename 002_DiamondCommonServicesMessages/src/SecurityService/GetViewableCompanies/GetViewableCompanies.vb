' Carries a user id to the service and a collection of Company records back, wrapped as
' GetViewableCompanies request and response messages. Both data classes serialize through their
' public properties, and EmitDefaultValue:=False leaves a zero UserId or a Nothing collection off
' the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SecurityService.GetViewableCompanies

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

        Private _UserId As Integer

#End Region

        ''' <summary>
        ''' The data member is the property, not the private field, so the serializer reads and
        ''' writes _UserId through this getter and setter.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property UserId As Integer
            Get
                Return Me._UserId
            End Get
            Set(value As Integer)
                Me._UserId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Company))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

        Private _Companies As Objects.InsCollection(Of Company)

#End Region

        ''' <summary>
        ''' The data contract serializer does not run this constructor when it rebuilds a response,
        ''' so a message without a Companies element leaves the property Nothing on the receiving
        ''' side.
        ''' </summary>
        Public Sub New()
            Me.Companies = New Objects.InsCollection(Of Company)
        End Sub

        <DataMember(EmitDefaultValue:=False)>
        Public Property Companies As Objects.InsCollection(Of Company)
            Get
                Return Me._Companies
            End Get
            Set(value As Objects.InsCollection(Of Company))
                Me._Companies = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetViewableCompanies.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetViewableCompanies.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
