' Sends a Levy and a save-attempt enum value to SaveLevy. The constructor starts Levy as a new,
' empty Levy object so code can fill it in place.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveLevy
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
        Public Sub New()
            ' Skipped when the data-contract serializer builds the object, so a received request
            ' that lacks the Levy member has Levy = Nothing.
            m_Levy = New Objects.Claims.Payee.Levy
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> Dim m_SaveAttempt As Enums.Claims.SaveAttempt
        Public Property SaveAttempt() As Enums.Claims.SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal Value As Enums.Claims.SaveAttempt)
                m_SaveAttempt = Value
            End Set
        End Property

        <DataMember(Name:="Levy", EmitDefaultValue:=False)> Dim m_Levy As Objects.Claims.Payee.Levy
        Public Property Levy() As Objects.Claims.Payee.Levy
            Get
                Return m_Levy
            End Get
            Set(ByVal Value As Objects.Claims.Payee.Levy)
                m_Levy = Value
            End Set
        End Property


#End Region

    End Class
End Namespace
