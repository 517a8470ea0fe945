' Requests check generation scoped by one CompanyStateLobId value, sent as a data contract on the
' request base.
Imports System.Runtime.Serialization
Namespace CheckService.GenerateChecks

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A value of 0 is omitted when written and reads back as 0, so 0 and unset look the same
        ''' to the receiver.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Private m_CompanyStateLobId As Integer

        Public Sub New()

            MyBase.New()

        End Sub

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region

    End Class

End Namespace
