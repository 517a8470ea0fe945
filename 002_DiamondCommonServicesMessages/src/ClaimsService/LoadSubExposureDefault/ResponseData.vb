' Returns the sub-exposure default as one integer; a result of 0 is left out of the reply and the
' client reads 0 from its field default.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadSubExposureDefault

    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMemberAttribute(Name:="SubExposureDefault", EmitDefaultValue:=False)> _
        Private m_SubExposureDefault As Integer

        Public Sub New()
        End Sub

        Public Property SubExposureDefault() As Integer
            Get
                Return m_SubExposureDefault
            End Get
            Set(ByVal value As Integer)
                m_SubExposureDefault = value
            End Set
        End Property


    End Class

End Namespace
