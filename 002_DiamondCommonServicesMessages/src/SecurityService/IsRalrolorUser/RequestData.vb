' A data contract derived from RequestDataBase that a caller fills and sends as the IsRalrolorUser
' request payload.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.IsRalrolorUser

#Region "Request Message"

''' <summary>
''' Request body for IsRalrolorUser, carrying only the user id.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' An id of 0 is left out of the message, and the receiver reads the absent member as 0.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer
    Public Property UsersId() As Integer
        Get
            Return Me.m_UsersId
        End Get
        Set(value As Integer)
            Me.m_UsersId = value
        End Set
    End Property
End Class

#End Region

End Namespace
