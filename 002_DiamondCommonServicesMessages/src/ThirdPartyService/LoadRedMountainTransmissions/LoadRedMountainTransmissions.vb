Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ThirdPartyService.LoadRedMountainTransmissions
    ''' <summary>
    ''' Request to load the stored vehicle data transmissions for one policy.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Member Variables "

        ''' <summary>
        ''' A PolicyId of 0 is not written. The receiver reads 0, so the caller must set a real id
        ''' before sending.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

#End Region '' Member Variables 

#Region " Public Members "

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

#End Region '' Public Members 

#Region " Methods "

#End Region '' Methods 
    End Class

    ''' <summary>
    ''' Response listing the past vehicle data transmissions for the requested policy.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Member Variables "

        ''' <summary>
        ''' Only Nothing is omitted. An empty collection, including one created by reading the
        ''' getter, is written as an empty element.
        ''' </summary>
        <DataMember(Name:="RedMountainTransmissions", EmitDefaultValue:=False)> Private m_RedMountainTransmissions As InsCollection(Of Diamond.Common.Objects.ThirdParty.RedMountainTransmission)

#End Region '' Member Variables 

#Region " Public Members "

        Public Property RedMountainTransmissions() As InsCollection(Of Diamond.Common.Objects.ThirdParty.RedMountainTransmission)
            Get
                ' Never returns Nothing. A policy with no transmissions reads as an empty
                ' collection.
                If m_RedMountainTransmissions Is Nothing Then m_RedMountainTransmissions = New InsCollection(Of Diamond.Common.Objects.ThirdParty.RedMountainTransmission)
                Return m_RedMountainTransmissions
            End Get
            Set(ByVal value As InsCollection(Of Objects.ThirdParty.RedMountainTransmission))
                ' Assigning Nothing is allowed, and the next read replaces it with a new empty
                ' collection.
                m_RedMountainTransmissions = value
            End Set
        End Property

#End Region '' Public Members 

#Region " Methods "

#Region " SerializationCallback "

        ''' <summary>
        ''' These callbacks are empty and have no effect on serialization.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region '' SerializationCallback 

#End Region '' Methods 

    End Class


#Region " Request "

    ' Call the RequestBase which is using generic class to implement the common properties of each request.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="LoadRedMountainTransmissions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

#End Region '' Request 

#Region " Response "

    ' Call the ResponseBase which is using generic class to implement the common properties of each response.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="LoadRedMountainTransmissions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region '' Response 


End Namespace
