' Returns how many checks a create-municipal-checks call produced, as a data contract field added
' to the shared response base.
Imports System.Runtime.Serialization
Namespace CheckService.CreateMunicipalChecks

    <DataContract> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A count of 0 is left out of the message because EmitDefaultValue is off, and it
        ''' deserializes back to 0.
        ''' </summary>
        <DataMember(Name:="NumberOfChecksGenerated", EmitDefaultValue:=False)> Private m_NumberOfChecksGenerated As Integer
        Public Sub New()

            MyBase.New()

        End Sub
        Public Property NumberOfChecksGenerated() As Integer
            Get
                Return m_NumberOfChecksGenerated
            End Get
            Set(ByVal Value As Integer)
                m_NumberOfChecksGenerated = Value
            End Set
        End Property
#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region

    End Class

End Namespace
