' Carries the integer keys that pick which claim coverages to load, as data-contract members on
' private fields. Each member has EmitDefaultValue off, so a key left at 0 is dropped from the
' message and reads back as 0 from the field default. A receiver cannot tell an explicit 0 from a
' key the caller never set.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadCoverageList

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The serializer reads and writes the field, not the property, so the wire name comes from
        ''' Name here; renaming the field leaves the contract unchanged, but changing Name breaks
        ''' existing clients.
        ''' </summary>
        <DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer


        <DataMemberAttribute(Name:="ClaimExposureId", EmitDefaultValue:=False)> _
        Private m_ClaimExposureId As Integer
        <DataMemberAttribute(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)> _
        Private m_ClaimSubExposureNum As Integer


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

        Public Property ClaimExposureId() As Integer
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Integer)
                m_ClaimExposureId = value
            End Set
        End Property
        Public Property ClaimSubExposureNum() As Integer
            Get
                Return m_ClaimSubExposureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimSubExposureNum = value
            End Set
        End Property
    End Class

End Namespace
