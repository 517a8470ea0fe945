Imports System.Runtime.Serialization

Namespace ClaimsService.SaveInitialFeature

    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMemberAttribute(Name:="Successful", EmitDefaultValue:=False)> _
        Private m_Successful As Boolean

        Public Sub New()
        End Sub

        ''' <summary>
        ''' False is not sent, so a client reads the default False.
        ''' </summary>
        Public Property Successful() As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property

    End Class

End Namespace
