' Carries a policy id to a ChoicePoint transmission load and returns the matching
' ChoicePointTransmission records as one collection. RequestData and ResponseData are the payloads
' that the Request and Response message contracts carry through their generic base classes. Each
' field travels under the name given in its DataMember attribute.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.ThirdPartyService
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadChoicePointTransmissions
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' With EmitDefaultValue False, a policy id of 0 is left out of the message and reads back
        ''' as 0 on the receiving side.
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

    <DataContract(), KnownType(GetType(ChoicePointTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The element name on the wire is LastClueOrder, not the property name, so both ends must
        ''' use that name; a Nothing collection is omitted entirely.
        ''' </summary>
        <DataMember(Name:="LastClueOrder", EmitDefaultValue:=False)>
        Private m_ChoicePointTransmissions As InsCollection(Of ChoicePointTransmission)

        Public Property ChoicePointTransmissions() As InsCollection(Of ChoicePointTransmission)
            Get
                Return m_ChoicePointTransmissions
            End Get
            Set(ByVal value As InsCollection(Of ChoicePointTransmission))
                m_ChoicePointTransmissions = value
            End Set
        End Property

#Region " Object to Serialize List to or from string "
        ''' <summary>
        ''' The serializer calls these three hooks around each write and read; their bodies leave
        ''' the fields unchanged.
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

    <MessageContract(WrapperName:="LoadClueAutoScreenData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="LoadClueAutoScreenData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
