' Response contract for LoadDrivers that returns a collection of Driver objects. It is wrapped
' together with a request type under the LoadDrivers wrapper names.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadDrivers
    <DataContract>
    <KnownType(GetType(Driver))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Drivers", EmitDefaultValue:=False)>
        Private m_Drivers As InsCollection(Of Driver)
        Public Property Drivers As InsCollection(Of Driver)
            Get
                ' The getter creates the collection on first read, so callers always get a
                ' collection. This holds even when the field is Nothing because the sender's
                ' Nothing was omitted from the message.
                If m_Drivers Is Nothing Then
                    m_Drivers = New InsCollection(Of Driver)
                End If

                Return m_Drivers
            End Get

            Set(ByVal value As InsCollection(Of Driver))
                m_Drivers = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadDrivers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadDrivers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
