' Sends a claim control id and one DCPolicyCoverage object to InterpretExternalPolicyRecords. The
' DCPolicyCoverages property holds a single DCPolicyCoverage, not a collection. Both members are
' omitted when they are 0 or Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common

Namespace ClaimsService.InterpretExternalPolicyRecords

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Dim m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        <DataMember(Name:="DCPolicyCoverages", EmitDefaultValue:=False)>
        Dim m_DCPolicyCoverages As Diamond.Common.Objects.Claims.DC.DCPolicyCoverage
        Public Property DCPolicyCoverages() As Diamond.Common.Objects.Claims.DC.DCPolicyCoverage
            Get
                Return m_DCPolicyCoverages
            End Get
            Set(ByVal Value As Diamond.Common.Objects.Claims.DC.DCPolicyCoverage)
                m_DCPolicyCoverages = Value
            End Set
        End Property

    End Class
End Namespace
