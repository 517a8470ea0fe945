Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.PPCLookupByLocationResearchMode

#Region "Request"

    ''' <summary>
    ''' Request for a fire protection class lookup for one location in research mode.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Location))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Private Members"
        <DataMember(Name:="Location", EmitDefaultValue:=False)> Private m_Location As Location
        ''' <summary>
        ''' A VersionId of 0 is not written, and the receiver reads 0 in its place.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
#End Region

#Region "Public Members"

        Public Property Location() As Location
            Get
                ' Reading the property before sending creates an empty Location. That object is
                ' then written instead of being omitted.
                If m_Location Is Nothing Then m_Location = New Location()
                Return m_Location
            End Get
            Set(ByVal value As Location)
                m_Location = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property


#End Region 'Public Members

#Region " Methods "


#End Region '' Methods 

    End Class


#End Region  'Request

#Region "Response"

    ''' <summary>
    ''' Known types let the serializer accept these concrete types where a member's declared type is
    ''' less specific.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Location))> _
    <KnownType(GetType(PPCObject))> _
    <KnownType(GetType(ISOPassportPPC))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Member Variables "
        <DataMember(Name:="Location", EmitDefaultValue:=False)> Private m_Location As Location
        <DataMember(Name:="ISOTransmission", EmitDefaultValue:=False)> Private m_ISOTransmission As Objects.ThirdParty.ISOTransmission
        ''' <summary>
        ''' The wire name and property are "PPCObject", while the field holds an ISOPassportPPC.
        ''' Peers match on the name string.
        ''' </summary>
        <DataMember(Name:="PPCObject", EmitDefaultValue:=False)> Private m_PPCObject As ISOPassportPPC
#End Region 'Member Variables

#Region " Public Members "

        Public Property Location() As Location
            Get
                ' Each getter in this response creates its object on first read, so consumers
                ' never get Nothing from a property. Code that only checks whether a value is
                ' present will create one, and it will be serialized if the response is sent
                ' afterwards.
                If m_Location Is Nothing Then m_Location = New Location()
                Return m_Location
            End Get
            Set(ByVal value As Location)
                m_Location = value
            End Set
        End Property

        Public Property ISOTransmission() As Objects.ThirdParty.ISOTransmission
            Get
                If m_ISOTransmission Is Nothing Then m_ISOTransmission = New Objects.ThirdParty.ISOTransmission
                Return m_ISOTransmission
            End Get
            Set(ByVal value As Objects.ThirdParty.ISOTransmission)
                m_ISOTransmission = value
            End Set
        End Property

        Public Property PPCObject() As ISOPassportPPC
            Get
                ' An omitted element arrives as Nothing and is replaced by an empty ISOPassportPPC
                ' here. That makes "no result" indistinguishable from an empty result.
                If m_PPCObject Is Nothing Then m_PPCObject = New ISOPassportPPC
                Return m_PPCObject
            End Get
            Set(ByVal value As ISOPassportPPC)
                m_PPCObject = value
            End Set
        End Property
#End Region 'Public Members

#Region " Methods "


#End Region '' Methods 

    End Class


#End Region

#Region " Request "

    ' Call the RequestBase which is using generic class to implement the common properties of each request.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="PPCLookupByLocationResearchMode.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

#End Region '' Request 

#Region " Response "

    ' Call the ResponseBase which is using generic class to implement the common properties of each response.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="PPCLookupByLocationResearchMode.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region '' Response 

End Namespace
