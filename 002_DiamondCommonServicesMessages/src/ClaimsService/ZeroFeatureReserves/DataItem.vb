' Pairs a Feature with a DiamondValidation object in one type. It is marked both Serializable and
' DataContract, so both the classic serializers and the data contract serializer can handle it.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.ZeroFeatureReserves
    <Serializable()> _
    <DataContract()> _
    Public Class DataItem
        Inherits Objects.InsObject

#Region "Local Fields"

        ''' <summary>
        ''' Neither member has a lazy getter, so both properties return Nothing until set. A Nothing
        ''' member is left out of the message.
        ''' </summary>
        <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> _
        Private m_FeatureData As Feature

        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
        Private m_DiamondValidation As Objects.DiamondValidation

#End Region

#Region "Public Properties"

        Public Property FeatureData As Feature
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As Feature)
                m_FeatureData = value
            End Set
        End Property

        Public Property DiamondValidation As Objects.DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(ByVal value As Objects.DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property

#End Region

    End Class
End Namespace
