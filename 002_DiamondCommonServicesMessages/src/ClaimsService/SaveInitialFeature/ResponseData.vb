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
        ''' No setter; the value comes only from deserializing the private field, and False is not
        ''' sent.
        ''' </summary>
        Public ReadOnly Property Successful() As Boolean
            Get
                Return m_Successful
            End Get
        End Property

    End Class

End Namespace
