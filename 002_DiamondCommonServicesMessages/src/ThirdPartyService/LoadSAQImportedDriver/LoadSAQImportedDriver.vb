' Defines the reply for loading one SAQ imported driver, plus the Request and Response message
' wrappers. The response data adds a single driver object to what ResponseDataBase carries.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadSAQImportedDriver
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "
        ''' <summary>
        ''' There is no lazy creation here. The property returns Nothing when no driver was set, and
        ''' a Nothing driver is left out of the serialized reply.
        ''' </summary>
        <DataMember(Name:="SAQImportedDriver", EmitDefaultValue:=False)>
        Private m_SAQImportedDriver As SAQImportedDriver
#End Region

#Region "Public Properties"
        Public Property SAQImportedDriver() As SAQImportedDriver
            Get
                Return Me.m_SAQImportedDriver
            End Get
            Set(ByVal value As SAQImportedDriver)
                Me.m_SAQImportedDriver = value
            End Set
        End Property
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadSAQImportedDriver.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadSAQImportedDriver.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class


End Namespace
