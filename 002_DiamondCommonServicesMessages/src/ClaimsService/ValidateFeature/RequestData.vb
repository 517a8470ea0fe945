' Sends a FeatureData object and its validation options: a save-attempt enum, three flags and a
' representative id. Each is a data-contract member with EmitDefaultValue off, so a Nothing
' FeatureData, the 0 enum member, False flags and a 0 id are left out of the message. The service
' reads each missing member as its type's default. Properties are plain pass-throughs, so the
' service alone decides what the combinations mean.
Imports Diamond.Common.Objects.Claims.Feature
Imports System.Runtime.Serialization

Namespace ClaimsService.ValidateFeature

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="SaveAttempt", EmitDefaultValue:=False)> _
        Private m_SaveAttempt As Enums.Claims.SaveAttempt

        ''' <summary>
        ''' No lazy creation: FeatureData stays Nothing until set and is then omitted.
        ''' </summary>
        <DataMemberAttribute(Name:="FeatureData", EmitDefaultValue:=False)> _
        Private m_FeatureData As Objects.Claims.Feature.FeatureData

        ''' <summary>
        ''' FromLossNotice, MedicareRecipient and DoNotValidatePersonnel are only written when True.
        ''' </summary>
        <DataMemberAttribute(Name:="FromLossNotice", EmitDefaultValue:=False)> _
        Private m_FromLossNotice As Boolean

        ''' <summary>
        ''' A RepresentativeId of 0 is not written; 0 and unset look the same to the service.
        ''' </summary>
        <DataMemberAttribute(Name:="RepresentativeId", EmitDefaultValue:=False)> _
        Private m_RepresentativeId As Integer

        <DataMemberAttribute(Name:="MedicareRecipient", EmitDefaultValue:=False)> _
        Private m_MedicareRecipient As Boolean

        <DataMemberAttribute(Name:="DoNotValidatePersonnel", EmitDefaultValue:=False)> _
        Private m_DoNotValidatePersonnel As Boolean

        Public Sub New()
        End Sub

        Public Property SaveAttempt() As Enums.Claims.SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal value As Enums.Claims.SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        Public Property FeatureData() As Objects.Claims.Feature.FeatureData
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As Objects.Claims.Feature.FeatureData)
                m_FeatureData = value
            End Set
        End Property

        Public Property FromLossNotice() As Boolean
            Get
                Return m_FromLossNotice
            End Get
            Set(ByVal value As Boolean)
                m_FromLossNotice = value
            End Set
        End Property

        Public Property RepresentativeId() As Integer
            Get
                Return m_RepresentativeId
            End Get
            Set(ByVal value As Integer)
                m_RepresentativeId = value
            End Set
        End Property

        Public Property MedicareRecipient() As Boolean
            Get
                Return m_MedicareRecipient
            End Get
            Set(ByVal value As Boolean)
                m_MedicareRecipient = value
            End Set
        End Property

        Public Property DoNotValidatePersonnel() As Boolean
            Get
                Return m_DoNotValidatePersonnel
            End Get
            Set(ByVal value As Boolean)
                m_DoNotValidatePersonnel = value
            End Set
        End Property

    End Class

End Namespace
