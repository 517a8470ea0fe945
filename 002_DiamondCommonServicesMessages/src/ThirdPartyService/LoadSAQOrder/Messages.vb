' Requests the stored SAQ order data for one policy and returns it as a single ThirdPartyData
' object. RequestData and ResponseData are the payloads that the LoadSAQOrder Request and Response
' message contracts carry through their generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Services.Messages.ThirdPartyService

Namespace ThirdPartyService.LoadSAQOrder
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A policy id of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A Nothing result is left out of the response, so callers must check ThirdPartyData for
        ''' Nothing before using it.
        ''' </summary>
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> Private m_ThirdPartyData As ThirdPartyData

        Public Property ThirdPartyData() As ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(ByVal value As ThirdPartyData)
                m_ThirdPartyData = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadSAQOrder.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="LoadSAQOrder.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
