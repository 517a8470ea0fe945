Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ThirdPartyService.SwissReRate

    ''' <summary>
    ''' Response carrying property risk transmissions, the location they relate to, and a failure
    ''' flag.
    ''' </summary>
    <DataContract()> _
     <KnownType(GetType(Address))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Member Variables "

        ''' <summary>
        ''' Nothing is omitted on the wire, but an empty collection is still written as an empty
        ''' element.
        ''' </summary>
        <DataMember(Name:="PropertyRiskInfoTransmissions", EmitDefaultValue:=False)> Private m_PropertyRiskInfoTransmissions As InsCollection(Of Objects.ThirdParty.PropertyRiskInfoTransmission)
        <DataMember(Name:="Location", EmitDefaultValue:=False)> Private m_Location As Policy.Location
        ''' <summary>
        ''' Omitted when False, so an absent element and "no failure" read the same.
        ''' </summary>
        <DataMember(Name:="ServiceFailure", EmitDefaultValue:=False)> Private m_ServiceFailure As Boolean

#End Region 'Member Variables

#Region " Public Members "

        Public Property PropertyRiskInfoTransmissions() As InsCollection(Of Objects.ThirdParty.PropertyRiskInfoTransmission)
            Get
                ' Callers can iterate without a null check. A response with no transmissions looks
                ' the same as an empty collection.
                If m_PropertyRiskInfoTransmissions Is Nothing Then m_PropertyRiskInfoTransmissions = New InsCollection(Of Objects.ThirdParty.PropertyRiskInfoTransmission)
                Return m_PropertyRiskInfoTransmissions
            End Get
            Set(ByVal value As InsCollection(Of Objects.ThirdParty.PropertyRiskInfoTransmission))
                ' Goes through the inherited SetFieldValue rather than assigning directly, unlike
                ' the other setters in this class.
                SetFieldValue(m_PropertyRiskInfoTransmissions, value, "PropertyRiskInfoTransmissions", False)
            End Set
        End Property

        Public Property Location() As Policy.Location
            Get
                ' Not created on read, so this can be Nothing when the service sends no location.
                Return m_Location
            End Get
            Set(ByVal value As Policy.Location)
                m_Location = value
            End Set
        End Property

        Public Property ServiceFailure() As Boolean
            Get
                Return m_ServiceFailure
            End Get
            Set(ByVal value As Boolean)
                m_ServiceFailure = value
            End Set
        End Property


#End Region 'Public Members

#Region " Methods "

        ''' <summary>
        ''' Empty hooks that exist only for symmetry with the other messages.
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

#End Region 'Methods

    End Class

#Region " Request "

    ' Call the RequestBase which is using generic class to implement the common properties of each request.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="SwissReRate.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

#End Region '" Request 

#Region " Response "

    ' Call the ResponseBase which is using generic class to implement the common properties of each response.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="SwissReRate.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region '" Response "

End Namespace
