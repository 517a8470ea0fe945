' Points at one feature by claim control id, claimant number and feature number, and adds two
' flags, Undeny and IndemnityReserveSpecified. Fields are serialized directly and omitted from the
' message when they are zero or False, and the properties only pass values through.
Imports System.Runtime.Serialization

Namespace ClaimsService.OpenFeatureRecord

    <DataContract> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Local Fields"

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        ''' <summary>
        ''' Claimant and feature numbers of 0 are not sent, so the receiver cannot tell a 0 from a
        ''' number that was never set.
        ''' </summary>
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
        Private m_FeatureNum As Integer

        <DataMember(Name:="Undeny", EmitDefaultValue:=False)> _
        Private m_Undeny As Boolean

        ''' <summary>
        ''' Only True appears in the message. When the flag is False the element is missing, and the
        ''' receiver's field stays False.
        ''' </summary>
        <DataMember(Name:="IndemnityReserveSpecified", EmitDefaultValue:=False)> _
        Private m_IndemnityReserveSpecified As Boolean

#End Region

#Region "Public Properties"

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        Public Property FeatureNum As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = Value
            End Set
        End Property

        Public Property Undeny As Boolean
            Get
                Return m_Undeny
            End Get
            Set
                m_Undeny = Value
            End Set
        End Property

        Public Property IndemnityReserveSpecified As Boolean
            Get
                Return m_IndemnityReserveSpecified
            End Get
            Set
                m_IndemnityReserveSpecified = Value
            End Set
        End Property

#End Region
    End Class

End Namespace
