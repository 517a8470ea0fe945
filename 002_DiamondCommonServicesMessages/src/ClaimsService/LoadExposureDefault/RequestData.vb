' Holds the four integer inputs for the exposure-default lookup as data-contract members on
' private fields. Every member has EmitDefaultValue off, so any input left at 0 is left out of the
' message and arrives as 0 from the field default. Properties are plain pass-throughs with no
' range checks, so negative or unknown ids reach the service unchanged.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadExposureDefault

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name comes from Name, not from the field; changing Name breaks callers that
        ''' were built against it.
        ''' </summary>
        <DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMemberAttribute(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        ''' <summary>
        ''' Spelled CompanyStateLOBId on the wire; data-contract names are case-sensitive, so a
        ''' client must match that casing exactly.
        ''' </summary>
        <DataMemberAttribute(Name:="CompanyStateLOBId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLOBId As Integer


        <DataMemberAttribute(Name:="ClaimCoverageCodeId", EmitDefaultValue:=False)> _
        Private m_ClaimCoverageCodeId As Integer

        Public Sub New()
        End Sub

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property CompanyStateLOBId() As Integer
            Get
                Return m_CompanyStateLOBId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLOBId = value
            End Set
        End Property

        Public Property ClaimCoverageCodeId() As Integer
            Get
                Return m_ClaimCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCoverageCodeId = value
            End Set
        End Property

    End Class

End Namespace
