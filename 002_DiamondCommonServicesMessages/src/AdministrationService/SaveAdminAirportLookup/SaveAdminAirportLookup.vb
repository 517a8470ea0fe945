' Defines the messages for saving one admin airport lookup record. RequestData carries an
' AirportLookup and ResponseData returns a success flag, each wrapped by Request and Response
' under the SaveAdminAirportLookup names.
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.SaveAdminAirportLookup

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Creating the AirportLookup up front lets callers fill its members directly.
        ''' Deserialization skips this constructor, so an absent element leaves the property
        ''' Nothing.
        ''' </summary>
        Public Sub New()
            Me.m_SaveAdminAirportLookup = New AirportLookup
        End Sub

        <DataMember(Name:="SaveAdminAirportLookup", EmitDefaultValue:=False)>
        Private m_SaveAdminAirportLookup As AirportLookup
        Public Property SaveAdminAirportLookup As AirportLookup
            Get
                Return Me.m_SaveAdminAirportLookup
            End Get
            Set(value As AirportLookup)
                Me.m_SaveAdminAirportLookup = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted by EmitDefaultValue and reads back as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAdminAirportLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAdminAirportLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
