' Request and response contract for sending one message to a customer. The request names a
' template, type, channel and timezone, and gives the destination phone number. It identifies the
' customer by external id and also carries an external message id and an authentication key. The
' response reports an execution result with its description, plus a separate response code and
' message. Every field is a string and is omitted from the output when Nothing, so only populated
' settings are sent.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
    Public Class SendMessage

#Region "Sub-Classes"

        <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Request

            <DataMember(Name:="PortalOneAuthenticationKey", EmitDefaultValue:=False)>
            Public Property PortalOneAuthenticationKey As String

            <DataMember(Name:="ExternalMessageId", EmitDefaultValue:=False)>
            Public Property ExternalMessageId As String

            <DataMember(Name:="TemplateCode", EmitDefaultValue:=False)>
            Public Property TemplateCode As String

            <DataMember(Name:="Type", EmitDefaultValue:=False)>
            Public Property Type As String

            <DataMember(Name:="Channel", EmitDefaultValue:=False)>
            Public Property Channel As String

            <DataMember(Name:="TimezoneId", EmitDefaultValue:=False)>
            Public Property TimezoneId As String

            <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)>
            Public Property PhoneNumber As String

            <DataMember(Name:="ExternalCustomerId", EmitDefaultValue:=False)>
            Public Property ExternalCustomerId As String
        End Class

        <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Response

            ''' <summary>
            ''' Two result pairs come back, ExecutionResult with its description and ResponseCode
            ''' with its message, and nothing here ties one pair to the other.
            ''' </summary>
            <DataMember(Name:="ExecutionResult", EmitDefaultValue:=False)>
            Public Property ExecutionResult As String

            <DataMember(Name:="ExecutionResultDescription", EmitDefaultValue:=False)>
            Public Property ExecutionResultDescription As String

            <DataMember(Name:="ResponseCode", EmitDefaultValue:=False)>
            Public Property ResponseCode As String

            <DataMember(Name:="ResponseMessage", EmitDefaultValue:=False)>
            Public Property ResponseMessage As String
        End Class

#End Region

    End Class
End Namespace
