' Stand-in for the outside policy-search service that the claims PolicyServiceClient
' (Objects.Claims.DC.Talrenix.IPolicyService) calls. It keeps the policies it is given and answers
' each summary or detail search from the request it gets.
Imports System.Globalization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.DC.Talrenix

Namespace Stubs.PolicySearchService

    <ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
    Public Class PolicySearchService
        Implements IPolicyService

        Private ReadOnly m_Policies As New List(Of Policy)

        Public Sub New(policies As IEnumerable(Of Policy))
            m_Policies.AddRange(policies)
        End Sub

        Public Function SummarySearch(request As SummarySearchRequest) As SummarySearchResponse Implements IPolicyService.SummarySearch
            Dim found As New List(Of Policy)
            For Each p As Policy In m_Policies
                If Matches(request, p) Then found.Add(Header(p))
            Next
            Dim response As New SummarySearchResponse With {.RequestID = request.RequestId, .Policies = found.ToArray(), .PolicyCnt = found.Count.ToString(CultureInfo.InvariantCulture)}
            If found.Count = 0 Then response.ErrorMessages = {NotFound("No policy matches the search.")}
            Return response
        End Function

        Public Function SummarySearchAsync(request As SummarySearchRequest) As Task(Of SummarySearchResponse) Implements IPolicyService.SummarySearchAsync
            Return Task.FromResult(SummarySearch(request))
        End Function

        Public Function DetailSearch(request As DetailSearchRequest) As DetailSearchResponse Implements IPolicyService.DetailSearch
            Dim response As New DetailSearchResponse With {.RequestID = request.RequestId}
            Dim p As Policy = m_Policies.FirstOrDefault(Function(x) SameText(x.PolicyNumber, request.PolicyNumber) AndAlso
                                                            (String.IsNullOrEmpty(request.PolicySource) OrElse SameText(x.PolicySource, request.PolicySource)) AndAlso
                                                            InForce(x.DateEffective, x.DateExpire, request.LossDate))
            If p Is Nothing Then
                response.ErrorMessages = {NotFound(String.Format("Policy {0} not found in force on {1}.", request.PolicyNumber, request.LossDate))}
                Return response
            End If
            Dim detail As Policy = Header(p)
            ' Only the requested risk units (by building id) when a list is sent; only coverages in force on the loss date.
            detail.Locations = If(p.Locations, {}).Where(Function(l) request.RiskUnitList Is Nothing OrElse request.RiskUnitList.Any(Function(r) SameText(r.RiskUnitID, l.BuildingId))).ToArray()
            detail.Coverages = If(p.Coverages, {}).Where(Function(c) InForce(c.DateEffective, If(String.IsNullOrEmpty(c.DateCancel), c.DateExpire, c.DateCancel), request.LossDate)).ToArray()
            detail.Endorsements = If(p.Endorsements, {}).Where(Function(e) InForce(e.DateEffective, e.DateExpire, request.LossDate)).ToArray()
            detail.ClassCodes = p.ClassCodes
            response.Policy = detail
            Return response
        End Function

        Public Function DetailSearchAsync(request As DetailSearchRequest) As Task(Of DetailSearchResponse) Implements IPolicyService.DetailSearchAsync
            Return Task.FromResult(DetailSearch(request))
        End Function

        Private Shared Function Matches(request As SummarySearchRequest, p As Policy) As Boolean
            If Not String.IsNullOrEmpty(request.PolicyNumber) AndAlso Not SameText(request.PolicyNumber, p.PolicyNumber) Then Return False
            If Not String.IsNullOrEmpty(request.ClientNumber) AndAlso Not SameText(request.ClientNumber, p.ClientNumber) Then Return False
            If Not InForce(p.DateEffective, p.DateExpire, request.LossDate) Then Return False
            Dim location As LocationSearchType = If(request.RiskUnitSearch Is Nothing, Nothing, request.RiskUnitSearch.LocationSearch)
            If location IsNot Nothing Then
                Return If(p.Locations, {}).Any(Function(l) (String.IsNullOrEmpty(location.BuildingId) OrElse SameText(location.BuildingId, l.BuildingId)) AndAlso
                                                   (location.Address Is Nothing OrElse (l.Address IsNot Nothing AndAlso SameText(location.Address.PostalCode, l.Address.PostalCode))))
            End If
            Return True
        End Function

        Private Shared Function Header(p As Policy) As Policy
            Return New Policy With {.PolicyNumber = p.PolicyNumber, .PolicySource = p.PolicySource, .ClientNumber = p.ClientNumber, .InsuredName = p.InsuredName,
                                    .LineOfBusiness = p.LineOfBusiness, .DateEffective = p.DateEffective, .DateExpire = p.DateExpire}
        End Function

        ''' <summary>True when no loss date is given or it falls from the effective date up to (not on) the end date.</summary>
        Private Shared Function InForce(effective As String, expire As String, lossDate As String) As Boolean
            If String.IsNullOrEmpty(lossDate) Then Return True
            Dim loss As Date = Date.Parse(lossDate, CultureInfo.InvariantCulture)
            If Not String.IsNullOrEmpty(effective) AndAlso loss < Date.Parse(effective, CultureInfo.InvariantCulture) Then Return False
            If Not String.IsNullOrEmpty(expire) AndAlso loss >= Date.Parse(expire, CultureInfo.InvariantCulture) Then Return False
            Return True
        End Function

        Private Shared Function SameText(a As String, b As String) As Boolean
            Return String.Equals(If(a, "").Trim(), If(b, "").Trim(), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function NotFound(text As String) As ErrorMessageType
            Return New ErrorMessageType With {.ErrorSystem = "PolicySearch", .ErrorCode = "NOTFOUND", .ErrorText = text}
        End Function
    End Class

    ''' <summary>Hosts a PolicySearchService over basic HTTP on a free loopback port until disposed.</summary>
    Public Class PolicySearchHost
        Implements IDisposable

        Private ReadOnly m_Host As ServiceHost
        Public ReadOnly Property Binding As New BasicHttpBinding()
        Public ReadOnly Property Address As EndpointAddress

        Public Sub New(service As PolicySearchService)
            Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
            probe.Stop()
            Address = New EndpointAddress(String.Format("http://127.0.0.1:{0}/PolicyService", port))
            m_Host = New ServiceHost(service)
            m_Host.AddServiceEndpoint(GetType(IPolicyService), Binding, Address.Uri)
            m_Host.Open()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Host.Close()
        End Sub
    End Class
End Namespace
