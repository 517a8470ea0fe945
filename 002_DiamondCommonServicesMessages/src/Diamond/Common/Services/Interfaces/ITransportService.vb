' A WCF service contract exposing four operations, each taking one request message and returning
' one response message from the TransportService message types: creating and importing extracts,
' listing extract tables and finding policies.
Imports Diamond.Common.Services.Messages
#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.TransportService

#End Region

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' DataContractFormat makes WCF serialize these messages with the data contract serializer.
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface ITransportService
        Inherits IServiceBaseWithIDisposable


#Region " Methods "

#Region " CreateExtract() "

        ''' <summary>
        ''' CreateExtract.Request resolves through the TransportService import to the message type,
        ''' not to this method.
        ''' </summary>
        <OperationContract()> _
        Function CreateExtract(ByVal request As CreateExtract.Request) _
         As CreateExtract.Response

#End Region

#Region " FindPolicies() "

        <OperationContract()> _
        Function FindPolicies( _
        ByVal request As FindPolicies.Request) _
         As FindPolicies.Response

#End Region

#Region " GetExtractTables() "

        <OperationContract()> _
                Function GetExtractTables( _
                ByVal request As GetExtractTables.Request) _
                As GetExtractTables.Response

#End Region

#Region " ImportExtract() "

        ''' <summary>
        ''' Renaming an operation changes its WCF action name and breaks existing clients.
        ''' </summary>
        <OperationContract()> _
                Function ImportExtract( _
        ByVal request As ImportExtract.Request) _
                As ImportExtract.Response

#End Region

#End Region

    End Interface

End Namespace
