' Defines the request and response contracts for the two IIX operations, Order and
' LoadIIXTransmissions. The outer classes inherit nothing, while their nested Request and Response
' classes derive from IIXServiceRequestBase and IIXServiceResponseBase. Order.Request gathers
' customer identity and address, control flags, and the risk, job and version keys into one
' message. Its response wraps a single Objects.Informatics.IIX.Response.Order.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine
Imports Diamond.Common.Objects

Namespace IIXService

#Region "Order"
	<DataContract()>
	Public Class Order

		<DataContract()>
		Public Class Request
			Inherits IIXServiceRequestBase

			<DataMember()>
			Public Property ServiceType As Objects.IIXRequestor
			<DataMember()>
			Public Property CustomerLastName As String
			<DataMember()>
			Public Property CustomerFirstName As String
			<DataMember()>
			Public Property CustomerMiddleName As String
			''' <summary>
			''' CustomerDob is a value-type Date, so if it is not sent it arrives as Date's default
			''' value rather than as a missing value.
			''' </summary>
			<DataMember()>
			Public Property CustomerDob As Date
			<DataMember()>
			Public Property CustomerAddress As String
			<DataMember()>
			Public Property CustomerCity As String
			<DataMember()>
			Public Property CustomerState As String
			<DataMember()>
			Public Property CustomerZip As String
			<DataMember()>
			Public Property CustomerSsn As String
			<DataMember()>
			Public Property CustomerBureauName As String
			''' <summary>
			''' Both flags default to False when the caller leaves them unset.
			''' </summary>
			<DataMember()>
			Public Property EstablishDoNotRepull As Boolean
			<DataMember()>
			Public Property ForceNewOrder As Boolean
			<DataMember()>
			Public Property RealTimePhone As String

            <DataMember()>
            Public Property InsuredKey As Integer

            'The below information is only populated if the estimated/actual responce for the RiskId- EffDt is in the database
            <DataMember()>
            Public Property EffectiveDate As Date

			''' <summary>
			''' RiskId, JobId and Version are Integers that arrive as 0 when not sent.
			''' </summary>
			<DataMember()>
			Public Property RiskId As Integer
			<DataMember()>
			Public Property JobId As Integer
			<DataMember()>
			Public Property Version As Integer

			'This is used to allow the soap code to retrieve this value
			<DataMember()>
            Public Property RetrieveValueFromECV As Boolean

            ''' <summary>
            ''' Like the other Integer keys, this arrives as 0 unless the caller sets it.
            ''' </summary>
            <DataMember()>
            Public Property HistDataRunId As Integer

		End Class

		<DataContract()>
		Public Class Response
			Inherits IIXServiceResponseBase

			<DataMember()>
			Public Property IIX As Objects.Informatics.IIX.Response.Order

		End Class

	End Class
#End Region


#Region "LoadIIXTransmissions"
	<DataContract()>
	Public Class LoadIIXTransmissions

		<DataContract()>
		Public Class Request
			Inherits IIXServiceRequestBase

			''' <summary>
			''' Despite its singular name, RiskId holds an array, so one request can cover several
			''' risks. EventType is a single Integer.
			''' </summary>
			<DataMember()>
			Public Property RiskId As Integer()
			<DataMember()>
			Public Property EventType As Integer
        End Class

        <DataContract()>
        Public Class Response
            Inherits IIXServiceResponseBase

            <DataMember()>
            Public Property GetRequestResults As Objects.Informatics.GetRequestResults
        End Class

    End Class
#End Region

End Namespace
