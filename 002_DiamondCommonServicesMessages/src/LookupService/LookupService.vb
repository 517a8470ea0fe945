Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace LookupService

    '' New classes added for use in all methods that retrieve this data
    <DataContract()>
    Public Class CityStateZipCounty
        Inherits Object

        ''' <summary>
        ''' These are public fields, not properties. DataMember works on both, and the field names
        ''' are the wire names. CityStateZipCountyLookup returns Objects.CityStateZipCounty, not
        ''' this class.
        ''' </summary>
        <DataMember()>
        Public City As String
        ''' <summary>
        ''' No DataMember here is marked IsRequired, so a missing element deserializes as Nothing
        ''' rather than failing.
        ''' </summary>
        <DataMember()>
        Public State As String
        ''' <summary>
        ''' The members have no Order, so DataContractSerializer writes them alphabetically by name,
        ''' not in declaration order.
        ''' </summary>
        <DataMember()>
        Public CityCode As String
        ''' <summary>
        ''' CityCode and CountyCode are strings, so codes with leading zeros keep them.
        ''' </summary>
        <DataMember()>
        Public Zip As String
        ''' <summary>
        ''' Zip is text, so a value such as 01234 keeps its leading zero.
        ''' </summary>
        <DataMember()>
        Public County As String
        <DataMember()>
        Public CountyCode As String

    End Class

    ''' <summary>
    ''' This is the row type of LoadRecentQuickLookupList.Response.ResultSet.
    ''' </summary>
    <DataContract()>
    Public Class LoadQuickLookupItem
        Inherits Object

        ''' <summary>
        ''' LookupType is free text. Nothing in this contract limits its values or links it to the
        ''' three Item members.
        ''' </summary>
        <DataMember()>
        Public LookupType As String
        ''' <summary>
        ''' Item1 to Item3 are untyped string columns, so numbers or dates in a row arrive as text
        ''' and the reader must parse them.
        ''' </summary>
        <DataMember()>
        Public Item1 As String
        <DataMember()>
        Public Item2 As String
        <DataMember()>
        Public Item3 As String

    End Class

#Region "LookupByCriteria 'Assumed criteria is a simple key/Value pair array'"
    ''' <summary>
    ''' None of the lookup message classes in this file inherit ServiceBase. Only their nested
    ''' Request and Response have base classes.
    ''' </summary>
    <DataContract()>
    Public Class LookupByCriteria

        ''' <summary>
        ''' The outer class declares no DataMember, so it carries no data. It only groups the
        ''' Request and Response of one operation.
        ''' </summary>
        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' The brackets only escape the name in source. The wire name is Criteria.
            ''' </summary>
            <DataMember()>
            Public Property [Criteria]() As Objects.LookupCriteria()
            ''' <summary>
            ''' AgencySystemId is an Integer, so an omitted value arrives as 0.
            ''' </summary>
            <DataMember()>
            Public Property AgencySystemId() As Integer
            ''' <summary>
            ''' EffDate is a plain Date, so an omitted value arrives as Date.MinValue.
            ''' </summary>
            <DataMember()>
            Public Property EffDate() As Date
        End Class

        ''' <summary>
        ''' This inherits ResponseBase, and DataContractSerializer writes base-class members before
        ''' DataSet.
        ''' </summary>
        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' DataSet is only a member name. Its type is a List of LookupResultRow, not a
            ''' System.Data.DataSet.
            ''' </summary>
            <DataMember()>
            Public Property DataSet() As List(Of Objects.LookupResultRow)

        End Class
    End Class
#End Region

#Region "GetLookupParameters"
    <DataContract()>
    Public Class LookupParameters

        ''' <summary>
        ''' The interface operation is GetLookupParameters, but the message class is
        ''' LookupParameters.
        ''' </summary>
        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' LookupId is a string key and is sent as given, since nothing here validates it.
            ''' </summary>
            <DataMember()>
            Public Property LookupId() As String
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' The row type and member name match LookupByCriteria.Response, so one piece of code
            ''' can read DataSet from both.
            ''' </summary>
            <DataMember()>
            Public Property DataSet() As List(Of Objects.LookupResultRow)
        End Class
    End Class
#End Region

#Region "GetAgencyData"
    <DataContract()>
    Public Class GetAgencyData

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' MasterCompanyNumber is an Integer with no IsRequired, so a caller that leaves it out
            ''' sends 0.
            ''' </summary>
            <DataMember()>
            Public Property MasterCompanyNumber() As Integer
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' If AgencyList is absent from the message, it deserializes as Nothing rather than as
            ''' an empty list.
            ''' </summary>
            <DataMember()>
            Public Property AgencyList() As List(Of Objects.Agency)

        End Class

    End Class
#End Region

#Region "GetAgencyDataForAgencyId"
    <DataContract()>
    Public Class GetAgencyDataForAgencyId

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' AgencyCsla is an Integer here, while AgencyCSL and AgencyCSLA elsewhere are Strings.
            ''' Values cannot be passed between these requests without conversion.
            ''' </summary>
            <DataMember()>
            Public Property AgencyCsla As Integer
            ''' <summary>
            ''' MasterCompanyNumber appears here as in GetAgencyData, but GetAgencyDataForCSL has no
            ''' such member.
            ''' </summary>
            <DataMember()>
            Public Property MasterCompanyNumber As Integer

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' The response holds a single Agency, not a list, so it cannot report several matches.
            ''' </summary>
            <DataMember()>
            Public Property Agency() As Objects.Agency

        End Class

    End Class
#End Region

#Region "GetAgencyDataForCSL"
    <DataContract()>
    Public Class GetAgencyDataForCSL
        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' AgencyCSL is a String, so its value keeps any leading zeros or letters.
            ''' </summary>
            <DataMember()>
            Public Property AgencyCSL() As String
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase
            <DataMember()>
            Public Property Agency() As Objects.Agency
        End Class
    End Class
#End Region

#Region "GetAgencyDataForCode"
    <DataContract()>
    Public Class GetAgencyDataForCode
        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' The lookup is by a string code. The reply uses LookupResults, which holds the same
            ''' row type as DataSet under a different name.
            ''' </summary>
            <DataMember()>
            Public Property AgencyCode() As String
        End Class

        ''' <summary>
        ''' Unlike the other agency lookups, this one returns generic lookup rows rather than an
        ''' Agency.
        ''' </summary>
        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property LookupResults() As List(Of Objects.LookupResultRow)

        End Class
    End Class
#End Region

#Region "LoadToAgency"
    <DataContract()>
    Public Class LoadToAgency

        ''' <summary>
        ''' The request adds no members, so only the RequestBase members are sent. GetUsers,
        ''' GetUserAgencies and GetUserAgencyByUser are the same.
        ''' </summary>
        <DataContract()>
        Public Class Request
            Inherits RequestBase
        End Class

        ''' <summary>
        ''' The list type is ToAgency, distinct from the Agency type that the other agency responses
        ''' use.
        ''' </summary>
        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property ToAgencyList() As List(Of Objects.ToAgency)

        End Class

    End Class
#End Region

#Region "GetProducers"
    <DataContract()>
    Public Class GetProducers

        <DataContract()>
        Public Class Request
            Inherits RequestBase
            ''' <summary>
            ''' LoadOldProducers is a Boolean, so leaving it out sends False.
            ''' </summary>
            <DataMember()>
            Public Property LoadOldProducers As Boolean
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property ProducerList() As List(Of Objects.Producer)

        End Class
    End Class
#End Region

#Region "GetProducersByAgency"
    <DataContract()>
    Public Class GetProducersByAgency

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' AgencyCSL has the same member name and type as in GetAgencyDataForCSL.Request, so
            ''' one value can feed both requests.
            ''' </summary>
            <DataMember()>
            Public Property AgencyCSL() As String
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property ProducerList() As List(Of Objects.Producer)

        End Class

    End Class
#End Region

#Region "GetProducersByCSLAEff"
    <DataContract()>
    Public Class GetProducersByCSLAEff

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' The name is AgencyCSLA here but AgencyCSL in GetProducersByAgency. They are distinct
            ''' wire elements.
            ''' </summary>
            <DataMember()>
            Public Property AgencyCSLA() As String
            ''' <summary>
            ''' EffDate is a plain Date, so an omitted value arrives as Date.MinValue, unlike the
            ''' nullable dates of the quick-lookup requests.
            ''' </summary>
            <DataMember()>
            Public Property EffDate() As Date
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' All three producer responses use the member name ProducerList with the same element
            ''' type.
            ''' </summary>
            <DataMember()>
            Public Property ProducerList() As List(Of Objects.Producer)

        End Class
    End Class
#End Region

#Region "GetUser"
    ''' <summary>
    ''' These KnownType entries let Workflow.SearchCriteria and its nested Criterion be read where
    ''' the serializer meets a base or Object-typed value in this message.
    ''' </summary>
    <DataContract(), KnownType(GetType(Objects.Workflow.SearchCriteria)), KnownType(GetType(Objects.Workflow.SearchCriteria.Criterion))>
    Public Class GetUser

        ''' <summary>
        ''' KnownType attributes bind only to the type they decorate, so the entries on the outer
        ''' GetUser do not cover this nested Request. These copies are the ones the serializer
        ''' applies to it.
        ''' </summary>
        <DataContract(), KnownType(GetType(Objects.Workflow.SearchCriteria)), KnownType(GetType(Objects.Workflow.SearchCriteria.Criterion))>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' UserId is an Integer, so an omitted value arrives as 0.
            ''' </summary>
            <DataMember()>
            Public Property UserId() As Integer

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' The response holds one User. If the member is missing, it deserializes as Nothing.
            ''' </summary>
            <DataMember()>
            Public Property User() As Objects.User

        End Class
    End Class
#End Region

#Region "GetUsers"
    <DataContract()>
    Public Class GetUsers
        <DataContract()>
        Public Class Request
            Inherits RequestBase
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase
            ''' <summary>
            ''' UserList is the only added member. If the list is absent, it deserializes as
            ''' Nothing.
            ''' </summary>
            <DataMember()>
            Public Property UserList() As List(Of Objects.User)

        End Class

    End Class
#End Region

#Region "GetUserAgencies"
    <DataContract()>
    Public Class GetUserAgencies

        <DataContract()>
        Public Class Request
            Inherits RequestBase
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' The member name and type match GetUserAgencyByUser.Response.AgencyList, but the two
            ''' are separate classes, so they cannot be swapped at the type level.
            ''' </summary>
            <DataMember()>
            Public Property AgencyList() As List(Of Objects.Agency)

        End Class

    End Class
#End Region

#Region "GetUserAgencyByUser"
    <DataContract()>
    Public Class GetUserAgencyByUser

        <DataContract()>
        Public Class Request
            Inherits RequestBase
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase
            <DataMember()>
            Public Property AgencyList() As List(Of Objects.Agency)

        End Class

    End Class
#End Region

#Region "GetCSLA"
    ''' <summary>
    ''' The response reuses Agency rather than a type of its own for the CSLA list.
    ''' </summary>
    <DataContract()>
    Public Class GetCSLA

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' GetMSLA is the only input. If it is omitted, it is False.
            ''' </summary>
            <DataMember()>
            Public Property GetMSLA As Boolean
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase
            ''' <summary>
            ''' The list is named AgencyCSLAList but holds full Agency objects.
            ''' </summary>
            <DataMember()>
            Public Property AgencyCSLAList() As List(Of Objects.Agency)
        End Class

    End Class
#End Region

#Region "DoProtectionClassSearch"
    <DataContract()>
    Public Class DoProtectionClassSearch

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' All five search fields are optional strings. An omitted one arrives as Nothing.
            ''' </summary>
            <DataMember()>
            Public Property SearchState() As String

            <DataMember()>
            Public Property SearchCity() As String

            <DataMember()>
            Public Property SearchDwellingFireClassCode() As String

            <DataMember()>
            Public Property SearchCounty() As String

            ''' <summary>
            ''' SearchZipCode is text, so leading zeros are kept.
            ''' </summary>
            <DataMember()>
            Public Property SearchZipCode() As String

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' ProtectionClasses holds ProtectionClass objects and is Nothing when the element is
            ''' absent.
            ''' </summary>
            <DataMember()>
            Public Property ProtectionClasses() As List(Of Objects.ProtectionClass)

        End Class

    End Class
#End Region

#Region "DoRiskGradeSearch"
    ''' <summary>
    ''' DoRiskGradeSearchbyStateId below returns the same element type from different inputs.
    ''' </summary>
    <DataContract()>
    Public Class DoRiskGradeSearch

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            <DataMember()>
            Public Property SearchState() As String

            <DataMember()>
            Public Property SearchCity() As String

            ''' <summary>
            ''' SearchProtDevCode is a string like the other two search fields, and all three are
            ''' optional.
            ''' </summary>
            <DataMember()>
            Public Property SearchProtDevCode() As String

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' RiskGrades here and in DoRiskGradeSearchbyStateId share the element type RiskGrade.
            ''' </summary>
            <DataMember()>
            Public Property RiskGrades() As List(Of Objects.RiskGrade)

        End Class

    End Class
#End Region

#Region "DoRiskGradeSearchbyStateId"
    <DataContract()>
    Public Class DoRiskGradeSearchbyStateId

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' StateId is a String here, not an Integer.
            ''' </summary>
            <DataMember()>
            Public Property StateId() As String
            ''' <summary>
            ''' ProtectionClass is a string code here, not the Objects.ProtectionClass type that
            ''' DoProtectionClassSearch returns.
            ''' </summary>
            <DataMember()>
            Public Property ProtectionClass() As String

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property RiskGrades() As List(Of Objects.RiskGrade)

        End Class

    End Class
#End Region

#Region "CityStateZipCountyLookup"
    <DataContract()>
    Public Class CityStateZipCountyLookup

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' The brackets only escape the name in source. The wire name is Source.
            ''' </summary>
            <DataMember()>
            Public Property [Source]() As String
            ''' <summary>
            ''' EffDate is non-nullable, so an omitted value arrives as Date.MinValue.
            ''' IsEffectiveDateSource is a separate flag.
            ''' </summary>
            <DataMember()>
            Public Property EffDate As Date
            <DataMember()>
            Public Property State As String
            <DataMember()>
            Public Property City As String
            ''' <summary>
            ''' CodeType and Code are separate strings, and the contract does not tie CodeType
            ''' values to Code.
            ''' </summary>
            <DataMember()>
            Public Property CodeType As String
            <DataMember()>
            Public Property Code As String
            ''' <summary>
            ''' Zip and County are optional strings like State and City, and they arrive as Nothing
            ''' when omitted.
            ''' </summary>
            <DataMember()>
            Public Property Zip As String
            <DataMember()>
            Public Property County As String
            ''' <summary>
            ''' The four Boolean switches each default to False when omitted, so a bare request
            ''' sends all four as False.
            ''' </summary>
            <DataMember()>
            Public Property WildCardSearch As Boolean
            <DataMember()>
            Public Property HasCode As Boolean
            <DataMember()>
            Public Property HasName As Boolean
            <DataMember()>
            Public Property IsEffectiveDateSource As Boolean
            ''' <summary>
            ''' CodeMode is sent as free text, so deserialization accepts any value, not only the
            ''' two listed.
            ''' </summary>
            <DataMember()>
            Public Property CodeMode As String 'TRIG, INTCODE

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' The response holds a single object, not a list.
            ''' </summary>
            <DataMember()>
            Public Property CityStateZipCounty() As Objects.CityStateZipCounty

        End Class

    End Class
#End Region

#Region "LoadRecentQuickLookupList"
    <DataContract()>
    Public Class LoadRecentQuickLookupList

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' This Date is nullable, unlike EffDate on the other lookups, so a client can send no
            ''' date at all.
            ''' </summary>
            <DataMember()>
            Public Property EffectiveDate As Date?
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' ResultSet rows are the LoadQuickLookupItem class declared earlier in this namespace.
            ''' </summary>
            <DataMember()>
            Public Property ResultSet() As List(Of LoadQuickLookupItem)

            ''' <summary>
            ''' Source is a free string sent alongside the rows, and nothing in the contract fixes
            ''' its values.
            ''' </summary>
            <DataMember()>
            Public Property Source As String
        End Class

    End Class
#End Region


#Region "QueryForQuickLookupNumber"
    ''' <summary>
    ''' The two quick-lookup requests are the only lookups here whose dates are nullable.
    ''' </summary>
    <DataContract()>
    Public Class QueryForQuickLookupNumber

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' LookupString is sent as given, since nothing here trims or checks it.
            ''' </summary>
            <DataMember()>
            Public Property LookupString As String

            ''' <summary>
            ''' Effdate differs in case from EffDate in the other requests. The casing is the wire
            ''' name.
            ''' </summary>
            <DataMember()>
            Public Property Effdate As Date?

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' RateVer travels as a string, so any ordering by it is textual unless it is parsed.
            ''' </summary>
            <DataMember()>
            Public Property RateVer() As String

            ''' <summary>
            ''' QuickLookupPolicyNumberItem resolves through the Diamond.Common.Objects.Policy
            ''' import.
            ''' </summary>
            <DataMember()>
            Public Property QuickLookupPolicyNumberItemList As List(Of QuickLookupPolicyNumberItem)

        End Class
    End Class
#End Region

End Namespace
