' Returns a success flag and the resulting FeatureData after saving secondary transactions. Both
' are omitted at their defaults, so a client reads False and Nothing when the service leaves them
' unset.
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveSecondaryTransactions

    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMemberAttribute(Name:="Successful", EmitDefaultValue:=False)> _
        Private m_Successful As Boolean

        ''' <summary>
        ''' Not created lazily; a client must check for Nothing before use.
        ''' </summary>
        <DataMemberAttribute(Name:="FeatureData", EmitDefaultValue:=False)> _
        Private m_FeatureData As Objects.Claims.Feature.FeatureData

        Public Sub New()

        End Sub

        ''' <summary>
        ''' False is never written to the reply, so a client reads the default False.
        ''' </summary>
        Public Property Successful() As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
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


    End Class

End Namespace
