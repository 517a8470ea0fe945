' Reports a SaveClaimOffice result as one Success flag, which is not emitted when False and reads
' back as False.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimOffice
    <DataContract()> Public Class Responsedata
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
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property


#End Region

    End Class
End Namespace
