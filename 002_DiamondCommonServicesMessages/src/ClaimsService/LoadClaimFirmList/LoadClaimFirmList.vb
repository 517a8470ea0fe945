' Declares the messages for a firm-list call keyed by a claim control id and a claimant number,
' whose response holds a collection of Firm objects. Request and Response wrap these payloads
' through RequestBase and ResponseBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

#Region "Namespace: LoadClaimFirmList"

Namespace ClaimsService.LoadClaimFirmList

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' These fields are Protected, so derived classes can read and write them directly without
        ''' going through the property setters.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The setter passes the value to the inherited SetFieldValue, along with the property name
        ''' and True, instead of assigning the field itself. The getter reads the field directly.
        ''' The same pattern is used for ClaimantNum.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(Firm))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' This member is serialized under the name Firm, not FirmList, so senders and receivers
        ''' must use that element name. The initializer runs only when the object is built with New.
        ''' The DataContractSerializer does not run it, so after reading a message with no Firm
        ''' member the property returns Nothing.
        ''' </summary>
        <DataMember(Name:="Firm", EmitDefaultValue:=False)>
        Private m_FirmList As InsCollection(Of Firm) = New InsCollection(Of Firm)

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The getter returns the field as it is, with no lazy creation, and the setter accepts
        ''' Nothing.
        ''' </summary>
        Public Property FirmList As InsCollection(Of Firm)
            Get
                Return Me.m_FirmList
            End Get
            Set(value As InsCollection(Of Firm))
                Me.m_FirmList = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' LoadClaimFirmListRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadClaimFirmListResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
