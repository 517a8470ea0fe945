' Messages for listing the billing pay plans linked to one agency. The request sends an agency id,
' and the response returns a collection of BillingPayPlanAgencyLink records. The response declares
' the three serialization hooks with empty bodies, so the collection travels exactly as assigned.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace BillingService.GetBillingPayPlansLinkedToAgency

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' An AgencyId of 0 is the default and is left out of the message. The receiver sees 0
        ''' either way.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

#End Region


#Region "Properties"

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set
                Me.m_AgencyId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(BillingPayPlanAgencyLink))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        ''' <summary>
        ''' Not initialized, so a response built in code has Nothing here until it is assigned.
        ''' Nothing is omitted from the message and arrives as Nothing rather than as an empty list.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanAgencyLinks", EmitDefaultValue:=False)>
        Private m_BillingPayPlanAgencyLinks As InsCollection(Of BillingPayPlanAgencyLink)

#End Region
        
#Region "Properties"

        Public Property BillingPayPlanAgencyLinks() As InsCollection(Of BillingPayPlanAgencyLink)

            Get
                Return Me.m_BillingPayPlanAgencyLinks
            End Get
            Set
                Me.m_BillingPayPlanAgencyLinks = value
            End Set

        End Property

#End Region


#Region "Serialization Methods"

        ''' <summary>
        ''' The serializer calls these hooks before writing, after writing and after reading. Their
        ''' bodies are empty, so any code added to them runs on every serialize and deserialize of
        ''' this response.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class


    <MessageContract(WrapperName:="GetBillingPayPlansLinkedToAgency.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="GetBillingPayPlansLinkedToAgency.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
