' Sends a user id and returns a collection of Company records, wrapped as LoadCompaniesForUser
' messages. Both data classes mark their private fields as data members, so the serializer reads
' and writes the fields directly and skips the property code.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace SecurityService.LoadCompaniesForUser

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <summary>
        ''' Sent under the name UsersId; a value of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

#End Region
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                m_UsersId = value
            End Set
        End Property

#Region "OnSerializing"
        ''' <summary>
        ''' These serialization callbacks have empty bodies and change nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        <DataMember(Name:="Companies", EmitDefaultValue:=False)>
        Private m_Companies As InsCollection(Of Company)

#End Region
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The getter creates an empty collection whenever the field is Nothing, whether after
        ''' setting Nothing or after a message that omitted it, so callers never get Nothing. The
        ''' serializer reads the field itself, so a collection that was never touched is sent as
        ''' absent.
        ''' </summary>
        Public Property Companies() As InsCollection(Of Company)
            Get
                'Initializes the collection if it was destroyed during serialization
                If m_Companies Is Nothing Then m_Companies = New InsCollection(Of Company)
                Return m_Companies
            End Get
            Set(ByVal value As InsCollection(Of Company))
                m_Companies = value
            End Set
        End Property

    End Class
    <MessageContract(WrapperName:="LoadCompaniesForUser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadCompaniesForUser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
