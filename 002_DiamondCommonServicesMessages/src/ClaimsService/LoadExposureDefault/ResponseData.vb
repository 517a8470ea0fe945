' Returns the exposure default as one integer; a result of 0 is omitted from the reply and the
' client reads 0 from its own field default.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadExposureDefault

    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMemberAttribute(Name:="ExposureDefault", EmitDefaultValue:=False)> _
        Private m_ExposureDefault As Integer

        Public Sub New()
        End Sub

        Public Property ExposureDefault() As Integer
            Get
                Return m_ExposureDefault
            End Get
            Set(ByVal value As Integer)
                m_ExposureDefault = value
            End Set
        End Property

    End Class

End Namespace
