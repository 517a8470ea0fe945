' Reports a CreateMedicareClaimFile result as one Success flag, which is omitted from the message
' when False and then reads back as False.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.CreateMedicareClaimFile
    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Dim m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
