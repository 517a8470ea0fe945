' Returns the repair shop payment report as a single string in ReportBuffer, wrapped in the
' operation's response message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GenerateRepairShopPaymentReport
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing buffer is left out of the message and reads as Nothing on the receiving side.
        ''' </summary>
        <DataMember(Name:="ReportBuffer", EmitDefaultValue:=False)>
        Private m_ReportBuffer As String = Nothing

        Public Property ReportBuffer() As String
            Get
                Return m_ReportBuffer
            End Get
            Set(ByVal value As String)
                m_ReportBuffer = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GenerateRepairShopPaymentReport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
