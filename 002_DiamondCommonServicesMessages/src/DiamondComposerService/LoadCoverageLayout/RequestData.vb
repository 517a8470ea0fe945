' Carries the options for building a coverage layout: customer and customer version, a row limit,
' a coverage exposure id, and two layout flags. Every member is left out of the message when it
' holds its default of 0 or False.
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadCoverageLayout
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' CustomerId is a Short and holds at most 32767, unlike the Integer version and exposure
        ''' ids.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
        <DataMember(Name:="CustomerVersionId", EmitDefaultValue:=False)> Private m_CustomerVersionId As Integer
        ''' <summary>
        ''' A MaxRows of 0 is not sent and reads back as 0 on the service side.
        ''' </summary>
        <DataMember(Name:="MaxRows", EmitDefaultValue:=False)> Private m_MaxRows As Integer
        <DataMember(Name:="CoverageExposureId", EmitDefaultValue:=False)> Private m_CoverageExposureId As Integer
        ''' <summary>
        ''' Both flags are omitted when False, and the receiver sees False anyway, so only True
        ''' values actually travel in the message.
        ''' </summary>
        <DataMember(Name:="SameLimitAcrossRisks", EmitDefaultValue:=False)> Private m_SameLimitAcrossRisks As Boolean
        <DataMember(Name:="AddResetButton", EmitDefaultValue:=False)> Private m_AddResetButton As Boolean

        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property CustomerVersionId As Integer
            Get
                Return m_CustomerVersionId
            End Get
            Set(ByVal value As Integer)
                m_CustomerVersionId = value
            End Set
        End Property

        Public Property MaxRows As Integer
            Get
                Return m_MaxRows
            End Get
            Set(ByVal value As Integer)
                m_MaxRows = value
            End Set
        End Property

        Public Property CoverageExposureId() As Integer
            Get
                Return m_CoverageExposureId
            End Get
            Set(ByVal value As Integer)
                m_CoverageExposureId = value
            End Set
        End Property

        Public Property SameLimitAcrossRisks() As Boolean
            Get
                Return m_SameLimitAcrossRisks
            End Get
            Set(ByVal value As Boolean)
                m_SameLimitAcrossRisks = value
            End Set
        End Property

        Public Property AddResetButton() As Boolean
            Get
                Return m_AddResetButton
            End Get
            Set(ByVal value As Boolean)
                m_AddResetButton = value
            End Set
        End Property
    End Class
End Namespace
