' Holds the three integer inputs for the sub-exposure-default lookup as data-contract members on
' private fields. Every member has EmitDefaultValue off, so any input left at 0 is dropped from
' the message and the service reads 0 from its field default.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadSubExposureDefault

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMemberAttribute(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer


        ''' <summary>
        ''' ClaimExposureId uses the same wire name as in the LoadCoverageList request, so both
        ''' contracts agree on that element.
        ''' </summary>
        <DataMemberAttribute(Name:="ClaimExposureId", EmitDefaultValue:=False)> _
        Private m_ClaimExposureId As Integer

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

        Public Property ClaimExposureId() As Integer
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Integer)
                m_ClaimExposureId = value
            End Set
        End Property

    End Class

End Namespace
