' Defines the messages for deleting a link between a billing pay plan and an agency. The caller
' fills RequestData.BillingPayPlanAgencyLink, and the Request message contract carries it. The
' service answers with a Response whose ResponseData.Success reports the outcome.
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService
Namespace DeleteAgencyPayPlanLink

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The serializer reads and writes this private field directly, not through the property.
        ''' When it is Nothing, the element is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BillingPayPlanAgencyLink", EmitDefaultValue:=False)>
        Private m_BillingPayPlanAgencyLink As BillingPayPlanAgencyLink

        Public Property BillingPayPlanAgencyLink As BillingPayPlanAgencyLink
            Get
                Return m_BillingPayPlanAgencyLink
            End Get
            Set(value As BillingPayPlanAgencyLink)
                m_BillingPayPlanAgencyLink = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Because EmitDefaultValue is False, a False result is never written. A receiver therefore
        ''' cannot tell a False value from an absent element.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteAgencyPayPlanLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteAgencyPayPlanLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
