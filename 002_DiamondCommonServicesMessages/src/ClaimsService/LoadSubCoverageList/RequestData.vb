' Holds the request data for a service call keyed by claim control, claim exposure, sub-exposure
' and coverage numbers.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace ClaimsService.LoadSubCoverageList

    ''' <summary>
    ''' All four identifiers use EmitDefaultValue False. A property left at 0 is not written and the
    ''' receiver reads 0 back, so a zero and an unset value look the same on the other side.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Private Instance Variables"

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' Each member travels under the exact name given in its DataMember attribute, so renaming
        ''' a field or property does not change the message.
        ''' </summary>
        <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)> _
        Private m_ClaimExposureId As Integer

        <DataMember(Name:="SubExposureNum", EmitDefaultValue:=False)> _
        Private m_SubExposureNum As Integer

        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> _
        Private m_CoverageNum As Integer

#End Region

#Region "Public Properties"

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

        Public Property SubExposureNum() As Integer
            Get
                Return m_SubExposureNum
            End Get
            Set(ByVal value As Integer)
                m_SubExposureNum = value
            End Set
        End Property

        Public Property CoverageNum() As Integer
            Get
                Return m_CoverageNum
            End Get
            Set(ByVal value As Integer)
                m_CoverageNum = value
            End Set
        End Property

#End Region

    End Class

End Namespace
