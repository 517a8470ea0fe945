' Defines the request and response shapes for a subscription-details lookup. They are nested under
' one outer class, so callers name them GetSubscriptionDetails.Request and
' GetSubscriptionDetails.Response. The request sends an authentication key and a list of phone
' numbers. The response returns customer ids, a status and contact for each of the text, email and
' phone-call channels, and a result code and message. Every member sets EmitDefaultValue to False,
' so unset strings are left out of the serialized payload instead of being sent as null.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
    Public Class GetSubscriptionDetails

#Region "Sub-Classes"

        <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Request

            <DataMember(Name:="PortalOneAuthenticationKey", EmitDefaultValue:=False)>
            Public Property PortalOneAuthenticationKey As String

            ''' <summary>
            ''' Starts as an empty list so callers can Add to it directly. DataContractSerializer
            ''' skips constructors when reading, so a payload without this member can still leave it
            ''' Nothing.
            ''' </summary>
            <DataMember(Name:="PhoneNumberList", EmitDefaultValue:=False)>
            Public Property PhoneNumberList As New List(Of String)()

        End Class

        <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Response

            <DataMember(Name:="CustomerId", EmitDefaultValue:=False)>
            Public Property CustomerId As String

            <DataMember(Name:="ExternalCustomerId", EmitDefaultValue:=False)>
            Public Property ExternalCustomerId As String

            <DataMember(Name:="TextSubscriptionStatus", EmitDefaultValue:=False)>
            Public Property TextSubscriptionStatus As String

            <DataMember(Name:="TextSubscriptionContact", EmitDefaultValue:=False)>
            Public Property TextSubscriptionContact As String

            <DataMember(Name:="EmailSubscriptionStatus", EmitDefaultValue:=False)>
            Public Property EmailSubscriptionStatus As String

            <DataMember(Name:="EmailSubscriptionContact", EmitDefaultValue:=False)>
            Public Property EmailSubscriptionContact As String

            <DataMember(Name:="PhoneCallSubscriptionStatus", EmitDefaultValue:=False)>
            Public Property PhoneCallSubscriptionStatus As String

            <DataMember(Name:="PhoneCallSubscriptionContact", EmitDefaultValue:=False)>
            Public Property PhoneCallSubscriptionContact As String

            <DataMember(Name:="ResultCode", EmitDefaultValue:=False)>
            Public Property ResultCode As String

            <DataMember(Name:="ResultMessage", EmitDefaultValue:=False)>
            Public Property ResultMessage As String

        End Class
#End Region

    End Class
End Namespace
