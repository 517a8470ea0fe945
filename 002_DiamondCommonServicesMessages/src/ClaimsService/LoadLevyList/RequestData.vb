' Sends one ClaimPayeeId to LoadLevyList; an id of 0 is omitted from the message and reads back as
' 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadLevyList
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
        Public Sub New()

        End Sub
#End Region

#Region "Properties"

        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Dim m_ClaimPayeeId As Integer
        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimPayeeId = Value
            End Set
        End Property


#End Region

    End Class
End Namespace
